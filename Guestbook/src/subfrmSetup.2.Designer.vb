Partial Class subfrmSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmSetup))
        Me.grpMail.Controls.Add(Me.MailUsernameTextBox)
        Me.grpMail.Controls.Add(Me.chkSendOnCheckIn)
        Me.grpMail.Controls.Add(Me.txtMailFromAddress)
        Me.grpMail.Controls.Add(Me.lblFrom)
        Me.grpMail.Controls.Add(Me.chkSendMail)
        Me.grpMail.Controls.Add(Me.lblMailMessage)
        Me.grpMail.Controls.Add(Me.lblSubject)
        Me.grpMail.Controls.Add(Me.txtMailSubject)
        Me.grpMail.Controls.Add(Me.rtbMailMessage)
        Me.grpMail.Controls.Add(Me.lblSMTP)
        Me.grpMail.Controls.Add(Me.txtSMTP)
        Me.grpMail.Name = "grpMail"
        Me.grpMail.TabStop = False
        '
        'chkSSL
        '
        resources.ApplyResources(Me.chkSSL, "chkSSL")
        Me.chkSSL.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "EnableSSL", True))
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.UseVisualStyleBackColor = True
        '
        'MailDomainTextBox
        '
        resources.ApplyResources(Me.MailDomainTextBox, "MailDomainTextBox")
        Me.MailDomainTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailDomain", True))
        Me.MailDomainTextBox.Name = "MailDomainTextBox"
        '
        'MailPasswordTextBox
        '
        resources.ApplyResources(Me.MailPasswordTextBox, "MailPasswordTextBox")
        Me.MailPasswordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailPassword", True))
        Me.MailPasswordTextBox.Name = "MailPasswordTextBox"
        Me.MailPasswordTextBox.UseSystemPasswordChar = True
        '
        'MailUsernameTextBox
        '
        resources.ApplyResources(Me.MailUsernameTextBox, "MailUsernameTextBox")
        Me.MailUsernameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailUsername", True))
        Me.MailUsernameTextBox.Name = "MailUsernameTextBox"
        '
        'chkSendOnCheckIn
        '
        resources.ApplyResources(Me.chkSendOnCheckIn, "chkSendOnCheckIn")
        Me.chkSendOnCheckIn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendMailOnCheckIn", True))
        Me.chkSendOnCheckIn.Name = "chkSendOnCheckIn"
        Me.chkSendOnCheckIn.UseVisualStyleBackColor = True
        '
        'txtMailFromAddress
        '
        resources.ApplyResources(Me.txtMailFromAddress, "txtMailFromAddress")
        Me.txtMailFromAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailSender", True))
        Me.txtMailFromAddress.Name = "txtMailFromAddress"
        '
        'lblFrom
        '
        resources.ApplyResources(Me.lblFrom, "lblFrom")
        Me.lblFrom.Name = "lblFrom"
        '
        'chkSendMail
        '
        resources.ApplyResources(Me.chkSendMail, "chkSendMail")
        Me.chkSendMail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendMailOnRegistration", True))
        Me.chkSendMail.Name = "chkSendMail"
        Me.chkSendMail.UseVisualStyleBackColor = True
        '
        'lblMailMessage
        '
        resources.ApplyResources(Me.lblMailMessage, "lblMailMessage")
        Me.lblMailMessage.Name = "lblMailMessage"
        '
        'lblSubject
        '
        resources.ApplyResources(Me.lblSubject, "lblSubject")
        Me.lblSubject.Name = "lblSubject"
        '
        'txtMailSubject
        '
        resources.ApplyResources(Me.txtMailSubject, "txtMailSubject")
        Me.txtMailSubject.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailSubject", True))
        Me.txtMailSubject.Name = "txtMailSubject"
        '
        'rtbMailMessage
        '
        resources.ApplyResources(Me.rtbMailMessage, "rtbMailMessage")
        Me.rtbMailMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "MailMessage", True))
        Me.rtbMailMessage.Name = "rtbMailMessage"
        '
        'lblSMTP
        '
        resources.ApplyResources(Me.lblSMTP, "lblSMTP")
        Me.lblSMTP.Name = "lblSMTP"
        '
        'txtSMTP
        '
        resources.ApplyResources(Me.txtSMTP, "txtSMTP")
        Me.txtSMTP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "SMTPServer", True))
        Me.txtSMTP.Name = "txtSMTP"
        '
        'radiusTabPage
        '
        resources.ApplyResources(Me.radiusTabPage, "radiusTabPage")
        Me.radiusTabPage.Controls.Add(Me.grpSMSGuestnet)
        Me.radiusTabPage.Controls.Add(Me.grpGuestPrint)
        Me.radiusTabPage.Controls.Add(Me.grpGuestAccount)
        Me.radiusTabPage.Controls.Add(Me.grpGuestNet)
        Me.radiusTabPage.Controls.Add(Me.grpRadiusInfo)
        Me.radiusTabPage.Name = "radiusTabPage"
        Me.radiusTabPage.UseVisualStyleBackColor = True
        '
        'grpSMSGuestnet
        '
        resources.ApplyResources(Me.grpSMSGuestnet, "grpSMSGuestnet")
        Me.grpSMSGuestnet.Controls.Add(Me.rtbSSIDSMS)
        Me.grpSMSGuestnet.Controls.Add(Me.lblSSIDMessage)
        Me.grpSMSGuestnet.Controls.Add(Me.chkSendSSIDSMS)
        Me.grpSMSGuestnet.Name = "grpSMSGuestnet"
        Me.grpSMSGuestnet.TabStop = False
        '
        'rtbSSIDSMS
        '
        resources.ApplyResources(Me.rtbSSIDSMS, "rtbSSIDSMS")
        Me.rtbSSIDSMS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "SMSWifiMessage", True))
        Me.rtbSSIDSMS.Name = "rtbSSIDSMS"
        '
        'lblSSIDMessage
        '
        resources.ApplyResources(Me.lblSSIDMessage, "lblSSIDMessage")
        Me.lblSSIDMessage.Name = "lblSSIDMessage"
        '
        'chkSendSSIDSMS
        '
        resources.ApplyResources(Me.chkSendSSIDSMS, "chkSendSSIDSMS")
        Me.chkSendSSIDSMS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SMSSendWifi", True))
        Me.chkSendSSIDSMS.Name = "chkSendSSIDSMS"
        Me.chkSendSSIDSMS.UseVisualStyleBackColor = True
        '
        'grpGuestPrint
        '
        resources.ApplyResources(Me.grpGuestPrint, "grpGuestPrint")
        Me.grpGuestPrint.Controls.Add(Me.Label20)
        Me.grpGuestPrint.Controls.Add(Me.txtSSID)
        Me.grpGuestPrint.Controls.Add(Me.cbPrintSSID)
        Me.grpGuestPrint.Controls.Add(Me.chkPrintGuestNet)
        Me.grpGuestPrint.Controls.Add(Me.chkPrintOwn)
        Me.grpGuestPrint.Name = "grpGuestPrint"
        Me.grpGuestPrint.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'txtSSID
        '
        resources.ApplyResources(Me.txtSSID, "txtSSID")
        Me.txtSSID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "SSID", True))
        Me.txtSSID.Name = "txtSSID"
        '
        'GuestNetBindingSource
        '
        Me.GuestNetBindingSource.DataSource = GetType(Global.Proxy.Types.GuestNetHP)
        '
        'cbPrintSSID
        '
        resources.ApplyResources(Me.cbPrintSSID, "cbPrintSSID")
        Me.cbPrintSSID.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "PrintSSID", True))
        Me.cbPrintSSID.Name = "cbPrintSSID"
        Me.cbPrintSSID.UseVisualStyleBackColor = True
        '
        'chkPrintGuestNet
        '
        resources.ApplyResources(Me.chkPrintGuestNet, "chkPrintGuestNet")
        Me.chkPrintGuestNet.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "AskPrintLabel", True))
        Me.chkPrintGuestNet.Name = "chkPrintGuestNet"
        Me.chkPrintGuestNet.UseVisualStyleBackColor = True
        '
        'chkPrintOwn
        '
        resources.ApplyResources(Me.chkPrintOwn, "chkPrintOwn")
        Me.chkPrintOwn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "OwnPrintLabel", True))
        Me.chkPrintOwn.Name = "chkPrintOwn"
        Me.chkPrintOwn.UseVisualStyleBackColor = True
        '
        'grpGuestAccount
        '
        resources.ApplyResources(Me.grpGuestAccount, "grpGuestAccount")
        Me.grpGuestAccount.Controls.Add(Me.gbAccountRemoval)
        Me.grpGuestAccount.Controls.Add(Me.GroupBox3)
        Me.grpGuestAccount.Controls.Add(Me.GroupBox2)
        Me.grpGuestAccount.Name = "grpGuestAccount"
        Me.grpGuestAccount.TabStop = False
        '
        'gbAccountRemoval
        '
        resources.ApplyResources(Me.gbAccountRemoval, "gbAccountRemoval")
        Me.gbAccountRemoval.Controls.Add(Me.CheckBox3)
        Me.gbAccountRemoval.Controls.Add(Me.Label11)
        Me.gbAccountRemoval.Controls.Add(Me.txtInactiveHours)
        Me.gbAccountRemoval.Controls.Add(Me.Label10)
        Me.gbAccountRemoval.Controls.Add(Me.txtExpiredHours)
        Me.gbAccountRemoval.Controls.Add(Me.CheckBox2)
        Me.gbAccountRemoval.Controls.Add(Me.CheckBox1)
        Me.gbAccountRemoval.Controls.Add(Me.Label9)
        Me.gbAccountRemoval.Name = "gbAccountRemoval"
        Me.gbAccountRemoval.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "DeleteByCheckOut", True))
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'txtInactiveHours
        '
        resources.ApplyResources(Me.txtInactiveHours, "txtInactiveHours")
        Me.txtInactiveHours.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "DeleteInactiveAfter", True))
        Me.txtInactiveHours.Name = "txtInactiveHours"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txtExpiredHours
        '
        resources.ApplyResources(Me.txtExpiredHours, "txtExpiredHours")
        Me.txtExpiredHours.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "DeleteInvalidAfter", True))
        Me.txtExpiredHours.Name = "txtExpiredHours"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "DeleteInactive", True))
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GuestNetBindingSource, "DeleteInvalid", True))
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.lblAccountValidHour)
        Me.GroupBox3.Controls.Add(Me.txtValidFor)
        Me.GroupBox3.Controls.Add(Me.lblAccountValid)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'lblAccountValidHour
        '
        resources.ApplyResources(Me.lblAccountValidHour, "lblAccountValidHour")
        Me.lblAccountValidHour.Name = "lblAccountValidHour"
        '
        'txtValidFor
        '
        resources.ApplyResources(Me.txtValidFor, "txtValidFor")
        Me.txtValidFor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "ValidFor", True))
        Me.txtValidFor.Name = "txtValidFor"
        '
        'lblAccountValid
        '
        resources.ApplyResources(Me.lblAccountValid, "lblAccountValid")
        Me.lblAccountValid.Name = "lblAccountValid"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblPWLength)
        Me.GroupBox2.Controls.Add(Me.txtUNPre)
        Me.GroupBox2.Controls.Add(Me.txtPWLength)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblPWLength
        '
        resources.ApplyResources(Me.lblPWLength, "lblPWLength")
        Me.lblPWLength.Name = "lblPWLength"
        '
        'txtUNPre
        '
        resources.ApplyResources(Me.txtUNPre, "txtUNPre")
        Me.txtUNPre.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "PreUsername", True))
        Me.txtUNPre.Name = "txtUNPre"
        '
        'txtPWLength
        '
        resources.ApplyResources(Me.txtPWLength, "txtPWLength")
        Me.txtPWLength.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "PasswordLength", True))
        Me.txtPWLength.Name = "txtPWLength"
        '
        'grpGuestNet
        '
        resources.ApplyResources(Me.grpGuestNet, "grpGuestNet")
        Me.grpGuestNet.Controls.Add(Me.txtDomain)
        Me.grpGuestNet.Controls.Add(Me.Label8)
        Me.grpGuestNet.Controls.Add(Me.txtPassword)
        Me.grpGuestNet.Controls.Add(Me.txtUsername)
        Me.grpGuestNet.Controls.Add(Me.Label7)
        Me.grpGuestNet.Controls.Add(Me.Label6)
        Me.grpGuestNet.Controls.Add(Me.cboGuestNetProvider)
        Me.grpGuestNet.Controls.Add(Me.Label4)
        Me.grpGuestNet.Controls.Add(Me.txtUri)
        Me.grpGuestNet.Controls.Add(Me.lblUri)
        Me.grpGuestNet.Name = "grpGuestNet"
        Me.grpGuestNet.TabStop = False
        '
        'txtDomain
        '
        resources.ApplyResources(Me.txtDomain, "txtDomain")
        Me.txtDomain.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "Domain", True))
        Me.txtDomain.Name = "txtDomain"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'txtPassword
        '
        resources.ApplyResources(Me.txtPassword, "txtPassword")
        Me.txtPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "Password", True))
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUsername
        '
        resources.ApplyResources(Me.txtUsername, "txtUsername")
        Me.txtUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "Username", True))
        Me.txtUsername.Name = "txtUsername"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'cboGuestNetProvider
        '
        resources.ApplyResources(Me.cboGuestNetProvider, "cboGuestNetProvider")
        Me.cboGuestNetProvider.FormattingEnabled = True
        Me.cboGuestNetProvider.Items.AddRange(New Object() {resources.GetString("cboGuestNetProvider.Items"), resources.GetString("cboGuestNetProvider.Items1"), resources.GetString("cboGuestNetProvider.Items2"), resources.GetString("cboGuestNetProvider.Items3")})
        Me.cboGuestNetProvider.Name = "cboGuestNetProvider"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtUri
        '
        resources.ApplyResources(Me.txtUri, "txtUri")
        Me.txtUri.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GuestNetBindingSource, "TargetUrl", True))
        Me.txtUri.Name = "txtUri"
        '
        'lblUri
        '
        resources.ApplyResources(Me.lblUri, "lblUri")
        Me.lblUri.Name = "lblUri"
        '
        'grpRadiusInfo
        '
        resources.ApplyResources(Me.grpRadiusInfo, "grpRadiusInfo")
        Me.grpRadiusInfo.BackColor = System.Drawing.SystemColors.Info
        Me.grpRadiusInfo.Controls.Add(Me.lblRadiusInfo)
        Me.grpRadiusInfo.Name = "grpRadiusInfo"
        Me.grpRadiusInfo.TabStop = False
        '
        'lblRadiusInfo
        '
        resources.ApplyResources(Me.lblRadiusInfo, "lblRadiusInfo")
        Me.lblRadiusInfo.Name = "lblRadiusInfo"
        '
        'evacuationTabPage
        '
        resources.ApplyResources(Me.evacuationTabPage, "evacuationTabPage")
        Me.evacuationTabPage.Controls.Add(Me.grpEvacuation)
        Me.evacuationTabPage.Name = "evacuationTabPage"
        Me.evacuationTabPage.UseVisualStyleBackColor = True
        '
        'grpEvacuation
        '
        resources.ApplyResources(Me.grpEvacuation, "grpEvacuation")
        Me.grpEvacuation.Controls.Add(Me.grpSMSEvac)
        Me.grpEvacuation.Controls.Add(Me.chkPrintEvac)
        Me.grpEvacuation.Controls.Add(Me.grpEvacFTP)
        Me.grpEvacuation.Controls.Add(Me.grpEvacuateMail)
        Me.grpEvacuation.Controls.Add(Me.chkSaveToExcel)
        Me.grpEvacuation.Controls.Add(Me.btnOpenExcelFile)
        Me.grpEvacuation.Controls.Add(Me.txtSaveEvacToExcel)
        Me.grpEvacuation.Name = "grpEvacuation"
        Me.grpEvacuation.TabStop = False
        '
        'grpSMSEvac
        '
        resources.ApplyResources(Me.grpSMSEvac, "grpSMSEvac")
        Me.grpSMSEvac.Controls.Add(Me.cbSMSEvacEmployees)
        Me.grpSMSEvac.Controls.Add(Me.cbSMSEvacVisitors)
        Me.grpSMSEvac.Controls.Add(Me.rtSMSEvacMessage)
        Me.grpSMSEvac.Controls.Add(Me.Label5)
        Me.grpSMSEvac.Name = "grpSMSEvac"
        Me.grpSMSEvac.TabStop = False
        '
        'cbSMSEvacEmployees
        '
        resources.ApplyResources(Me.cbSMSEvacEmployees, "cbSMSEvacEmployees")
        Me.cbSMSEvacEmployees.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendEvacuationSMSToEmployee", True))
        Me.cbSMSEvacEmployees.Name = "cbSMSEvacEmployees"
        Me.cbSMSEvacEmployees.UseVisualStyleBackColor = True
        '
        'cbSMSEvacVisitors
        '
        resources.ApplyResources(Me.cbSMSEvacVisitors, "cbSMSEvacVisitors")
        Me.cbSMSEvacVisitors.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AlertsBindingSource, "SendEvacuationSMSToVisitor", True))
        Me.cbSMSEvacVisitors.Name = "cbSMSEvacVisitors"
        Me.cbSMSEvacVisitors.UseVisualStyleBackColor = True
        '
        'rtSMSEvacMessage
        '
        resources.ApplyResources(Me.rtSMSEvacMessage, "rtSMSEvacMessage")
        Me.rtSMSEvacMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AlertsBindingSource, "SMSEvacuationMessage", True))
        Me.rtSMSEvacMessage.Name = "rtSMSEvacMessage"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'chkPrintEvac
        '
        resources.ApplyResources(Me.chkPrintEvac, "chkPrintEvac")
        Me.chkPrintEvac.Checked = My.MySettings.Default.EvakPrint
        Me.chkPrintEvac.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintEvac.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "EvakPrint", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkPrintEvac.Name = "chkPrintEvac"
        Me.chkPrintEvac.UseVisualStyleBackColor = True
        '
        'grpEvacFTP
        '
        resources.ApplyResources(Me.grpEvacFTP, "grpEvacFTP")
        Me.grpEvacFTP.Controls.Add(Me.chkUploadFTP)
        Me.grpEvacFTP.Controls.Add(Me.txtFtpAddress)
        Me.grpEvacFTP.Controls.Add(Me.lblFtpPwd)
        Me.grpEvacFTP.Controls.Add(Me.txtFTPUser)
        Me.grpEvacFTP.Controls.Add(Me.lblFtpUser)
        Me.grpEvacFTP.Controls.Add(Me.txtFTPPwd)
        Me.grpEvacFTP.Name = "grpEvacFTP"
        Me.grpEvacFTP.TabStop = False
        '
        'chkUploadFTP
        '
        resources.ApplyResources(Me.chkUploadFTP, "chkUploadFTP")
        Me.chkUploadFTP.Checked = My.MySettings.Default.UploadFtp
        Me.chkUploadFTP.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UploadFtp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkUploadFTP.Name = "chkUploadFTP"
        Me.chkUploadFTP.UseVisualStyleBackColor = True
        '
        'txtFtpAddress
        '
        resources.ApplyResources(Me.txtFtpAddress, "txtFtpAddress")
        Me.txtFtpAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "FtpAddress", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtFtpAddress.Name = "txtFtpAddress"
        Me.txtFtpAddress.Text = My.MySettings.Default.FtpAddress
        '
        'lblFtpPwd
        '
        resources.ApplyResources(Me.lblFtpPwd, "lblFtpPwd")
        Me.lblFtpPwd.Name = "lblFtpPwd"
        '
        'txtFTPUser
        '
        resources.ApplyResources(Me.txtFTPUser, "txtFTPUser")
        Me.txtFTPUser.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "FtpUsername", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtFTPUser.Name = "txtFTPUser"
        Me.txtFTPUser.Text = My.MySettings.Default.FtpUsername
        '
        'lblFtpUser
        '
        resources.ApplyResources(Me.lblFtpUser, "lblFtpUser")
        Me.lblFtpUser.Name = "lblFtpUser"
        '
        'txtFTPPwd
        '
        resources.ApplyResources(Me.txtFTPPwd, "txtFTPPwd")
        Me.txtFTPPwd.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "FtpPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtFTPPwd.Name = "txtFTPPwd"
        Me.txtFTPPwd.Text = My.MySettings.Default.FtpPassword
        Me.txtFTPPwd.UseSystemPasswordChar = True
        '
        'grpEvacuateMail
        '
        resources.ApplyResources(Me.grpEvacuateMail, "grpEvacuateMail")
        Me.grpEvacuateMail.Controls.Add(Me.txtEvakToMail)
        Me.grpEvacuateMail.Controls.Add(Me.Label19)
        Me.grpEvacuateMail.Controls.Add(Me.txtEvacFromMail)
        Me.grpEvacuateMail.Controls.Add(Me.Label15)
        Me.grpEvacuateMail.Controls.Add(Me.chkSendEvacMail)
        Me.grpEvacuateMail.Controls.Add(Me.Label16)
        Me.grpEvacuateMail.Controls.Add(Me.Label17)
        Me.grpEvacuateMail.Controls.Add(Me.txtEvacSubject)
        Me.grpEvacuateMail.Controls.Add(Me.rtEvacMessage)
        Me.grpEvacuateMail.Controls.Add(Me.Label18)
        Me.grpEvacuateMail.Controls.Add(Me.txtEvacSMTP)
        Me.grpEvacuateMail.Name = "grpEvacuateMail"
        Me.grpEvacuateMail.TabStop = False
        '
        'txtEvakToMail
        '
        resources.ApplyResources(Me.txtEvakToMail, "txtEvakToMail")
        Me.txtEvakToMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvacuationMailTo", True))
        Me.txtEvakToMail.Name = "txtEvakToMail"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'txtEvacFromMail
        '
        resources.ApplyResources(Me.txtEvacFromMail, "txtEvacFromMail")
        Me.txtEvacFromMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvacuationMailFrom", True))
        Me.txtEvacFromMail.Name = "txtEvacFromMail"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'chkSendEvacMail
        '
        resources.ApplyResources(Me.chkSendEvacMail, "chkSendEvacMail")
        Me.chkSendEvacMail.Checked = My.MySettings.Default.EvakSendMail
        Me.chkSendEvacMail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "EvakSendMail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSendEvacMail.Name = "chkSendEvacMail"
        Me.chkSendEvacMail.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'txtEvacSubject
        '
        resources.ApplyResources(Me.txtEvacSubject, "txtEvacSubject")
        Me.txtEvacSubject.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvacuationMailSubject", True))
        Me.txtEvacSubject.Name = "txtEvacSubject"
        '
        'rtEvacMessage
        '
        resources.ApplyResources(Me.rtEvacMessage, "rtEvacMessage")
        Me.rtEvacMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvacuationMailMessage", True))
        Me.rtEvacMessage.Name = "rtEvacMessage"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'txtEvacSMTP
        '
        resources.ApplyResources(Me.txtEvacSMTP, "txtEvacSMTP")
        Me.txtEvacSMTP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvacuationSMTP", True))
        Me.txtEvacSMTP.Name = "txtEvacSMTP"
        '
        'chkSaveToExcel
        '
        resources.ApplyResources(Me.chkSaveToExcel, "chkSaveToExcel")
        Me.chkSaveToExcel.Checked = My.MySettings.Default.SaveEvacFile
        Me.chkSaveToExcel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SaveEvacFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkSaveToExcel.Name = "chkSaveToExcel"
        Me.chkSaveToExcel.UseVisualStyleBackColor = True
        '
        'btnOpenExcelFile
        '
        resources.ApplyResources(Me.btnOpenExcelFile, "btnOpenExcelFile")
        Me.btnOpenExcelFile.Image = My.Resources.Resources.openfolderHS
        Me.btnOpenExcelFile.Name = "btnOpenExcelFile"
        Me.btnOpenExcelFile.UseVisualStyleBackColor = True
        '
        'txtSaveEvacToExcel
        '
        resources.ApplyResources(Me.txtSaveEvacToExcel, "txtSaveEvacToExcel")
        Me.txtSaveEvacToExcel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SettingsBindingSource, "EvakFilePath", True))
        Me.txtSaveEvacToExcel.Name = "txtSaveEvacToExcel"
        '
        'SetupMenu
        '
        resources.ApplyResources(Me.SetupMenu, "SetupMenu")
        Me.SetupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        Me.SetupMenu.Name = "SetupMenu"
        '
        'FilToolStripMenuItem
        '
        resources.ApplyResources(Me.FilToolStripMenuItem, "FilToolStripMenuItem")
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LagreToolStripMenuItem, Me.ToolStripMenuItem1, Me.AvsluttToolStripMenuItem})
        Me.FilToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.FilToolStripMenuItem.Name = "FilToolStripMenuItem"
        '
        'LagreToolStripMenuItem
        '
        resources.ApplyResources(Me.LagreToolStripMenuItem, "LagreToolStripMenuItem")
        Me.LagreToolStripMenuItem.Name = "LagreToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'AvsluttToolStripMenuItem
        '
        resources.ApplyResources(Me.AvsluttToolStripMenuItem, "AvsluttToolStripMenuItem")
        Me.AvsluttToolStripMenuItem.Name = "AvsluttToolStripMenuItem"
        '
        'RedigerToolStripMenuItem
        '
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        '
        'InfoTypeBindingSource
        '
        Me.InfoTypeBindingSource.DataSource = GetType(Guestbook.Types.Info.InfoType)
        '
        'BarcodeActionsBindingSource
        '
        Me.BarcodeActionsBindingSource.DataSource = GetType(Guestbook.Types.Barcodes)
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataSource = GetType(Guestbook.Types.Employee)
        '
        'FieldBindingSource
        '
        Me.FieldBindingSource.DataSource = GetType(Guestbook.Types.Field)
        '
        'subfrmSetup
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = False
        Me.Controls.Add(Me.setupTabControl)
        Me.Controls.Add(Me.SetupMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "subfrmSetup"
        Me.arrangementTabPage.ResumeLayout(False)
        Me.grpArrSettings.ResumeLayout(False)
        Me.grpArrSettings.PerformLayout()
        Me.grpArrDateTime.ResumeLayout(False)
        Me.grpArrDateTime.PerformLayout()
        CType(Me.ActiveArrangementBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArrangementBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArrAvailable.ResumeLayout(False)
        Me.grpArrAvailable.PerformLayout()
        Me.tsArrangements.ResumeLayout(False)
        Me.tsArrangements.PerformLayout()
        CType(Me.ArrangementsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArrInfo.ResumeLayout(False)
        Me.grpArrInfo.PerformLayout()
        Me.barcodeTabPage.ResumeLayout(False)
        Me.barcodeGroupBox.ResumeLayout(False)
        Me.grpPortAutomation.ResumeLayout(False)
        Me.grpPortAutomation.PerformLayout()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBarcodeSound.ResumeLayout(False)
        Me.grpBarcodeSound.PerformLayout()
        Me.grpBarcodeAdmin.ResumeLayout(False)
        Me.grpBarcodeAdmin.PerformLayout()
        Me.grpBarcodeSelfService.ResumeLayout(False)
        Me.grpBarcodeSelfService.PerformLayout()
        Me.barcodeHelpGroupBox.ResumeLayout(False)
        Me.barcodeHelpGroupBox.PerformLayout()
        Me.companyTabPage.ResumeLayout(False)
        Me.companyMainGroupBox.ResumeLayout(False)
        Me.companyMainGroupBox.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.DetailsTabPage.ResumeLayout(False)
        Me.grpMessage.ResumeLayout(False)
        Me.grpMessage.PerformLayout()
        Me.grpMagnet.ResumeLayout(False)
        Me.grpMagnet.PerformLayout()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCompDetails.ResumeLayout(False)
        Me.grpCompDetails.PerformLayout()
        CType(Me.logoCompanyPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmployeeTabPage.ResumeLayout(False)
        Me.grpActiveDirectory.ResumeLayout(False)
        Me.grpActiveDirectory.PerformLayout()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        Me.grpUsrPwd.ResumeLayout(False)
        Me.grpUsrPwd.PerformLayout()
        Me.grpADDomain.ResumeLayout(False)
        Me.grpADDomain.PerformLayout()
        CType(Me.LocationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCompanyInfo.ResumeLayout(False)
        Me.grpCompanyInfo.PerformLayout()
        Me.companyGroupBox.ResumeLayout(False)
        Me.companyGroupBox.PerformLayout()
        Me.tsCompany.ResumeLayout(False)
        Me.tsCompany.PerformLayout()
        CType(Me.CompanyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.labelTabPage.ResumeLayout(False)
        Me.labelTabControl.ResumeLayout(False)
        Me.tpLabel.ResumeLayout(False)
        Me.labelGroupBox.ResumeLayout(False)
        Me.labelGroupBox.PerformLayout()
        Me.cpLabel.ResumeLayout(False)
        CType(Me.pbLabelLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLabelPrinter.ResumeLayout(False)
        Me.grpLabelPrinter.PerformLayout()
        Me.tpParkingLabel.ResumeLayout(False)
        Me.grpPark.ResumeLayout(False)
        Me.grpPark.PerformLayout()
        Me.cpParkingLabel.ResumeLayout(False)
        CType(Me.pbParkLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParkPrint.ResumeLayout(False)
        Me.grpParkPrint.PerformLayout()
        Me.selfserviceTabPage.ResumeLayout(False)
        Me.selfserviceTabPage.PerformLayout()
        Me.grpKeyboardType.ResumeLayout(False)
        Me.grpKeyboardType.PerformLayout()
        CType(Me.InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelfImage.ResumeLayout(False)
        Me.grpSelfImage.PerformLayout()
        CType(Me.SelfServiceLngBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpColors.ResumeLayout(False)
        Me.grpColors.PerformLayout()
        CType(Me.ColorTemplatesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorTemplatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.setupTabPage.ResumeLayout(False)
        Me.grpGroup.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.grpPrint.PerformLayout()
        Me.grpAutoFunctions.ResumeLayout(False)
        Me.grpAutoFunctions.PerformLayout()
        Me.grpLanguage.ResumeLayout(False)
        Me.grpLanguage.PerformLayout()
        CType(Me.LanguageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.setupTabControl.ResumeLayout(False)
        Me.infoTabPage.ResumeLayout(False)
        Me.grpInfoSetup.ResumeLayout(False)
        Me.grpInfoSetup.PerformLayout()
        CType(Me.numInfoInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfoFields.ResumeLayout(False)
        Me.grpInfoFields.PerformLayout()
        Me.tsInfo.ResumeLayout(False)
        Me.tsInfo.PerformLayout()
        CType(Me.dgvInfoFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfoSite.ResumeLayout(False)
        Me.grpInfoSite.PerformLayout()
        CType(Me.dgvInfoTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoTemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.locationTabPage.ResumeLayout(False)
        Me.locationTabPage.PerformLayout()
        CType(Me.CurrentLocationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpListLocations.ResumeLayout(False)
        Me.grpListLocations.PerformLayout()
        Me.tsLocation.ResumeLayout(False)
        Me.tsLocation.PerformLayout()
        CType(Me.dgvLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLocInfo.ResumeLayout(False)
        Me.grpLocInfo.PerformLayout()
        Me.buttonTabPage.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpButtonDetails.ResumeLayout(False)
        Me.grpButtonDetails.PerformLayout()
        Me.grpLng.ResumeLayout(False)
        Me.grpLng.PerformLayout()
        CType(Me.ButtonTextBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grpButtons.ResumeLayout(False)
        Me.grpButtons.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.bgvButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.alertTabPage.ResumeLayout(False)
        Me.alertTabPage.PerformLayout()
        CType(Me.AlertsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSMS.ResumeLayout(False)
        Me.grpSMS.PerformLayout()
        Me.grpAlertInformation.ResumeLayout(False)
        Me.grpAlertInformation.PerformLayout()
        Me.grpMail.ResumeLayout(False)
        Me.grpMail.PerformLayout()
        Me.radiusTabPage.ResumeLayout(False)
        Me.grpSMSGuestnet.ResumeLayout(False)
        Me.grpSMSGuestnet.PerformLayout()
        Me.grpGuestPrint.ResumeLayout(False)
        Me.grpGuestPrint.PerformLayout()
        CType(Me.GuestNetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGuestAccount.ResumeLayout(False)
        Me.gbAccountRemoval.ResumeLayout(False)
        Me.gbAccountRemoval.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpGuestNet.ResumeLayout(False)
        Me.grpGuestNet.PerformLayout()
        Me.grpRadiusInfo.ResumeLayout(False)
        Me.grpRadiusInfo.PerformLayout()
        Me.evacuationTabPage.ResumeLayout(False)
        Me.grpEvacuation.ResumeLayout(False)
        Me.grpEvacuation.PerformLayout()
        Me.grpSMSEvac.ResumeLayout(False)
        Me.grpSMSEvac.PerformLayout()
        Me.grpEvacFTP.ResumeLayout(False)
        Me.grpEvacFTP.PerformLayout()
        Me.grpEvacuateMail.ResumeLayout(False)
        Me.grpEvacuateMail.PerformLayout()
        Me.SetupMenu.ResumeLayout(False)
        Me.SetupMenu.PerformLayout()
        CType(Me.InfoTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeActionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
