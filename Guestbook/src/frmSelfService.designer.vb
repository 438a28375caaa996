Partial Class frmSelfService
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelfService))
        Me.lblInstructionText = New System.Windows.Forms.Label
        Me.lblWelcomeText = New System.Windows.Forms.Label
        Me.CoolTopPictureBox = New System.Windows.Forms.PictureBox
        Me.StepLabel = New System.Windows.Forms.Label
        Me.tmrSelfBarcode = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPassWord = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSelfMessage = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.tmrSearchList = New System.Windows.Forms.Timer(Me.components)
        Me.tmrTaskMngrBlock = New System.Windows.Forms.Timer(Me.components)
        Me.tmrExcludelist = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrResetWindow = New System.Windows.Forms.Timer(Me.components)
        Me.tmrKeyboard = New System.Windows.Forms.Timer(Me.components)
        Me.hbbBottom = New Guestbook.HoverButtonBand
        Me.lblLink = New System.Windows.Forms.Label
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.btnEvacuate = New Guestbook.HoverGradientButton
        Me.CoolNDA1 = New Guestbook.CoolNDA
        Me.CoolScannedImage1 = New Guestbook.CoolScannedImage
        Me.CoolVisitorImage1 = New Guestbook.CoolVisitorImage
        Me.CoolDate1 = New Guestbook.CoolDate
        Me.CoolSearchList1 = New Guestbook.CoolSearchList
        Me.NextButton = New Guestbook.HoverGradientButton
        Me.KeyBoard1 = New Guestbook.KeyBoard
        Me.CoolMessage1 = New Guestbook.CoolMessage
        Me.CoolQuest1 = New Guestbook.CoolQuest
        Me.CoolNote1 = New Guestbook.CoolNote
        Me.CoolText1 = New Guestbook.CoolText
        Me.CoolChoice1 = New Guestbook.CoolChoice
        Me.CoolPass1 = New Guestbook.CoolPass
        Me.FieldBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.CoolTopPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.hbbBottom.SuspendLayout()
        CType(Me.FieldBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInstructionText
        '
        Me.lblInstructionText.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblInstructionText.AutoSize = True
        Me.lblInstructionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructionText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInstructionText.Location = New System.Drawing.Point(111, 114)
        Me.lblInstructionText.Name = "lblInstructionText"
        Me.lblInstructionText.Size = New System.Drawing.Size(678, 58)
        Me.lblInstructionText.TabIndex = 2
        Me.lblInstructionText.Text = "Vennligst fyll ut feltene nedenfor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resepsjonsbetjeningen veil" & _
            "eder deg dersom du trenger hjelp!"
        '
        'lblWelcomeText
        '
        Me.lblWelcomeText.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWelcomeText.AutoSize = True
        Me.lblWelcomeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblWelcomeText.Location = New System.Drawing.Point(103, 41)
        Me.lblWelcomeText.Name = "lblWelcomeText"
        Me.lblWelcomeText.Size = New System.Drawing.Size(443, 55)
        Me.lblWelcomeText.TabIndex = 1
        Me.lblWelcomeText.Text = "Velkommen til oss!"
        '
        'CoolTopPictureBox
        '
        Me.CoolTopPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoolTopPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.CoolTopPictureBox.Name = "CoolTopPictureBox"
        Me.CoolTopPictureBox.Size = New System.Drawing.Size(1024, 213)
        Me.CoolTopPictureBox.TabIndex = 0
        Me.CoolTopPictureBox.TabStop = False
        '
        'StepLabel
        '
        Me.StepLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.StepLabel.AutoSize = True
        Me.StepLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.StepLabel.Location = New System.Drawing.Point(841, 388)
        Me.StepLabel.Name = "StepLabel"
        Me.StepLabel.Size = New System.Drawing.Size(85, 32)
        Me.StepLabel.TabIndex = 8
        Me.StepLabel.Text = "1 / 16"
        '
        'tmrPassWord
        '
        Me.tmrPassWord.Interval = 1000
        '
        'tmrSelfMessage
        '
        Me.tmrSelfMessage.Interval = 1000
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.lblInstructionText)
        Me.pnlTop.Controls.Add(Me.lblWelcomeText)
        Me.pnlTop.Controls.Add(Me.CoolTopPictureBox)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1024, 213)
        Me.pnlTop.TabIndex = 10
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnEvacuate)
        Me.pnlMain.Controls.Add(Me.CoolNDA1)
        Me.pnlMain.Controls.Add(Me.CoolScannedImage1)
        Me.pnlMain.Controls.Add(Me.CoolVisitorImage1)
        Me.pnlMain.Controls.Add(Me.CoolDate1)
        Me.pnlMain.Controls.Add(Me.CoolSearchList1)
        Me.pnlMain.Controls.Add(Me.NextButton)
        Me.pnlMain.Controls.Add(Me.KeyBoard1)
        Me.pnlMain.Controls.Add(Me.CoolMessage1)
        Me.pnlMain.Controls.Add(Me.CoolQuest1)
        Me.pnlMain.Controls.Add(Me.CoolNote1)
        Me.pnlMain.Controls.Add(Me.CoolText1)
        Me.pnlMain.Controls.Add(Me.CoolChoice1)
        Me.pnlMain.Controls.Add(Me.CoolPass1)
        Me.pnlMain.Controls.Add(Me.StepLabel)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1024, 768)
        Me.pnlMain.TabIndex = 11
        '
        'tmrExcludelist
        '
        Me.tmrExcludelist.Interval = 60000
        '
        'tmrCheckOut
        '
        Me.tmrCheckOut.Interval = 60000
        '
        'tmrResetWindow
        '
        Me.tmrResetWindow.Interval = 1000
        '
        'tmrKeyboard
        '
        Me.tmrKeyboard.Interval = 2000
        '
        'hbbBottom
        '
        Me.hbbBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.hbbBottom.BackColor1 = System.Drawing.Color.Transparent
        Me.hbbBottom.BackColor2 = System.Drawing.Color.Transparent
        Me.hbbBottom.Controls.Add(Me.lblLink)
        Me.hbbBottom.Controls.Add(Me.lblCopyRight)
        Me.hbbBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hbbBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hbbBottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.hbbBottom.Location = New System.Drawing.Point(0, 691)
        Me.hbbBottom.Name = "hbbBottom"
        Me.hbbBottom.Size = New System.Drawing.Size(1024, 77)
        Me.hbbBottom.TabIndex = 0
        Me.hbbBottom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLink
        '
        Me.lblLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLink.Location = New System.Drawing.Point(690, 52)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(328, 20)
        Me.lblLink.TabIndex = 0
        Me.lblLink.Text = "Powered by Example Vendor AS - www.vendor.example"
        Me.lblLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCopyRight
        '
        Me.lblCopyRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.Location = New System.Drawing.Point(696, 10)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(398, 40)
        Me.lblCopyRight.TabIndex = 1
        Me.lblCopyRight.Text = "Example Besøksregistrering Levert av Example Partner AS " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.partner.example " & _
            "- Tlf. 55501000"
        Me.lblCopyRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnEvacuate
        '
        Me.btnEvacuate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEvacuate.BackColor = System.Drawing.Color.Transparent
        Me.btnEvacuate.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEvacuate.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnEvacuate.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnEvacuate.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnEvacuate.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnEvacuate.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEvacuate.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnEvacuate.Curvature = 12
        Me.btnEvacuate.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnEvacuate.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEvacuate.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnEvacuate.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEvacuate.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnEvacuate.Image = My.Resources.Resources.evakuering
        Me.btnEvacuate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEvacuate.Location = New System.Drawing.Point(952, 625)
        Me.btnEvacuate.Name = "btnEvacuate"
        Me.btnEvacuate.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEvacuate.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnEvacuate.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEvacuate.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnEvacuate.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnEvacuate.Size = New System.Drawing.Size(60, 60)
        Me.btnEvacuate.TabIndex = 14
        Me.btnEvacuate.TabStop = False
        Me.btnEvacuate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'CoolNDA1
        '
        Me.CoolNDA1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolNDA1.BackColor = System.Drawing.Color.Transparent
        Me.CoolNDA1.FilePath = Nothing
        Me.CoolNDA1.Location = New System.Drawing.Point(0, 213)
        Me.CoolNDA1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolNDA1.Name = "CoolNDA1"
        Me.CoolNDA1.Size = New System.Drawing.Size(839, 470)
        Me.CoolNDA1.TabIndex = 13
        '
        'CoolScannedImage1
        '
        Me.CoolScannedImage1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolScannedImage1.BackColor = System.Drawing.Color.Transparent
        Me.CoolScannedImage1.DeviceId = Nothing
        Me.CoolScannedImage1.Location = New System.Drawing.Point(0, 213)
        Me.CoolScannedImage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolScannedImage1.Name = "CoolScannedImage1"
        Me.CoolScannedImage1.Obligatory = False
        Me.CoolScannedImage1.Picture = Nothing
        Me.CoolScannedImage1.Size = New System.Drawing.Size(835, 260)
        Me.CoolScannedImage1.TabIndex = 12
        Me.CoolScannedImage1.Visible = False
        '
        'CoolVisitorImage1
        '
        Me.CoolVisitorImage1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolVisitorImage1.AutoSize = True
        Me.CoolVisitorImage1.BackColor = System.Drawing.Color.Transparent
        Me.CoolVisitorImage1.Location = New System.Drawing.Point(0, 213)
        Me.CoolVisitorImage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolVisitorImage1.Name = "CoolVisitorImage1"
        Me.CoolVisitorImage1.Size = New System.Drawing.Size(835, 260)
        Me.CoolVisitorImage1.TabIndex = 11
        Me.CoolVisitorImage1.Visible = False
        '
        'CoolDate1
        '
        Me.CoolDate1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolDate1.AutoSize = True
        Me.CoolDate1.BackColor = System.Drawing.Color.Transparent
        Me.CoolDate1.HelpText = Nothing
        Me.CoolDate1.InputValue = New Date(CType(0, Long))
        Me.CoolDate1.Location = New System.Drawing.Point(0, 213)
        Me.CoolDate1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolDate1.Name = "CoolDate1"
        Me.CoolDate1.Size = New System.Drawing.Size(835, 260)
        Me.CoolDate1.TabIndex = 10
        Me.CoolDate1.Visible = False
        '
        'CoolSearchList1
        '
        Me.CoolSearchList1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolSearchList1.AutoSize = True
        Me.CoolSearchList1.BackColor = System.Drawing.Color.Transparent
        Me.CoolSearchList1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoolSearchList1.Location = New System.Drawing.Point(0, 213)
        Me.CoolSearchList1.Margin = New System.Windows.Forms.Padding(2)
        Me.CoolSearchList1.Name = "CoolSearchList1"
        Me.CoolSearchList1.Size = New System.Drawing.Size(835, 260)
        Me.CoolSearchList1.TabIndex = 3
        Me.CoolSearchList1.Visible = False
        '
        'NextButton
        '
        Me.NextButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NextButton.BackColor = System.Drawing.Color.Transparent
        Me.NextButton.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NextButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NextButton.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.NextButton.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.NextButton.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.NextButton.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NextButton.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NextButton.Curvature = 12
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NextButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.NextButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NextButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NextButton.Location = New System.Drawing.Point(841, 423)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NextButton.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NextButton.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NextButton.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NextButton.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.NextButton.Size = New System.Drawing.Size(150, 50)
        Me.NextButton.TabIndex = 3
        Me.NextButton.Text = "Neste >>"
        '
        'KeyBoard1
        '
        Me.KeyBoard1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KeyBoard1.AutoSize = True
        Me.KeyBoard1.BackColor = System.Drawing.Color.Transparent
        Me.KeyBoard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyBoard1.Location = New System.Drawing.Point(5, 481)
        Me.KeyBoard1.Margin = New System.Windows.Forms.Padding(5)
        Me.KeyBoard1.Name = "KeyBoard1"
        Me.KeyBoard1.Size = New System.Drawing.Size(1117, 247)
        Me.KeyBoard1.TabIndex = 0
        '
        'CoolMessage1
        '
        Me.CoolMessage1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolMessage1.AutoSize = True
        Me.CoolMessage1.BackColor = System.Drawing.Color.Transparent
        Me.CoolMessage1.Location = New System.Drawing.Point(0, 213)
        Me.CoolMessage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolMessage1.Name = "CoolMessage1"
        Me.CoolMessage1.Size = New System.Drawing.Size(835, 260)
        Me.CoolMessage1.TabIndex = 1
        Me.CoolMessage1.Visible = False
        '
        'CoolQuest1
        '
        Me.CoolQuest1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolQuest1.AutoSize = True
        Me.CoolQuest1.BackColor = System.Drawing.Color.Transparent
        Me.CoolQuest1.Location = New System.Drawing.Point(0, 213)
        Me.CoolQuest1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolQuest1.Name = "CoolQuest1"
        Me.CoolQuest1.Size = New System.Drawing.Size(835, 260)
        Me.CoolQuest1.TabIndex = 6
        Me.CoolQuest1.Visible = False
        '
        'CoolNote1
        '
        Me.CoolNote1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolNote1.AutoSize = True
        Me.CoolNote1.BackColor = System.Drawing.Color.Transparent
        Me.CoolNote1.Location = New System.Drawing.Point(0, 213)
        Me.CoolNote1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolNote1.Name = "CoolNote1"
        Me.CoolNote1.Size = New System.Drawing.Size(835, 260)
        Me.CoolNote1.TabIndex = 5
        Me.CoolNote1.Visible = False
        '
        'CoolText1
        '
        Me.CoolText1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolText1.AutoSize = True
        Me.CoolText1.BackColor = System.Drawing.Color.Transparent
        Me.CoolText1.HelpText = Nothing
        Me.CoolText1.InputValue = Nothing
        Me.CoolText1.Location = New System.Drawing.Point(0, 213)
        Me.CoolText1.Margin = New System.Windows.Forms.Padding(2)
        Me.CoolText1.Name = "CoolText1"
        Me.CoolText1.Size = New System.Drawing.Size(835, 260)
        Me.CoolText1.TabIndex = 7
        Me.CoolText1.Text = "CoolText1"
        Me.CoolText1.Visible = False
        '
        'CoolChoice1
        '
        Me.CoolChoice1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolChoice1.AutoSize = True
        Me.CoolChoice1.BackColor = System.Drawing.Color.Transparent
        Me.CoolChoice1.HelpText = Nothing
        Me.CoolChoice1.InputValue = Nothing
        Me.CoolChoice1.Location = New System.Drawing.Point(0, 213)
        Me.CoolChoice1.Margin = New System.Windows.Forms.Padding(2)
        Me.CoolChoice1.Name = "CoolChoice1"
        Me.CoolChoice1.Size = New System.Drawing.Size(835, 260)
        Me.CoolChoice1.TabIndex = 4
        Me.CoolChoice1.Visible = False
        '
        'CoolPass1
        '
        Me.CoolPass1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoolPass1.AutoSize = True
        Me.CoolPass1.BackColor = System.Drawing.Color.Transparent
        Me.CoolPass1.HelpText = Nothing
        Me.CoolPass1.InputValue = Nothing
        Me.CoolPass1.Location = New System.Drawing.Point(0, 213)
        Me.CoolPass1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CoolPass1.Name = "CoolPass1"
        Me.CoolPass1.Size = New System.Drawing.Size(835, 260)
        Me.CoolPass1.TabIndex = 9
        Me.CoolPass1.Visible = False
        '
        'FieldBindingSource
        '
        Me.FieldBindingSource.AllowNew = False
        Me.FieldBindingSource.DataSource = GetType(Guestbook.Types.Field)
        Me.FieldBindingSource.Filter = "InUse = 'True'"
        '
        'frmSelfService
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.hbbBottom)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSelfService"
        Me.Text = "Selvbetjening"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CoolTopPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.hbbBottom.ResumeLayout(False)
        CType(Me.FieldBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrSelfBarcode As System.Windows.Forms.Timer
    Friend WithEvents KeyBoard1 As Guestbook.KeyBoard
    Friend WithEvents CoolMessage1 As Guestbook.CoolMessage
    Friend WithEvents NextButton As Guestbook.HoverGradientButton
    Friend WithEvents CoolText1 As Guestbook.CoolText
    Friend WithEvents CoolQuest1 As Guestbook.CoolQuest
    Friend WithEvents CoolNote1 As Guestbook.CoolNote
End Class
