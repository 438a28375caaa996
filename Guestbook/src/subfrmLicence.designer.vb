<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmLicence
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtCompany As System.Windows.Forms.TextBox
    Public WithEvents txtLicence As System.Windows.Forms.TextBox
    Public WithEvents lblCompanyName As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents lblNumCompaniesAllowedDemo As System.Windows.Forms.Label
    Public WithEvents lblNumCompaniesAllowed As System.Windows.Forms.Label
    Public WithEvents lblOrgLocked As System.Windows.Forms.Label
    Public WithEvents lblOrgRegistered As System.Windows.Forms.Label
    Public WithEvents lblOrgDemo As System.Windows.Forms.Label
    Public WithEvents lblLicense As System.Windows.Forms.Label
    Public WithEvents lblLicence As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmLicence))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.txtLicence = New System.Windows.Forms.TextBox()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.lblNumCompaniesAllowedDemo = New System.Windows.Forms.Label()
        Me.lblNumCompaniesAllowed = New System.Windows.Forms.Label()
        Me.lblOrgLocked = New System.Windows.Forms.Label()
        Me.lblOrgRegistered = New System.Windows.Forms.Label()
        Me.lblOrgDemo = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.lblLicence = New System.Windows.Forms.Label()
        Me.btnUseLicence = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.btnRemoveLicence = New System.Windows.Forms.Button()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.btnErrorReport = New System.Windows.Forms.Button()
        Me.lblExpire = New System.Windows.Forms.Label()
        Me.wbLicense = New System.Windows.Forms.WebBrowser()
        Me.LicenseMenu = New System.Windows.Forms.MenuStrip()
        Me.FilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrerKodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KjøpLisensToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FortsettToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AvsluttToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSMS = New System.Windows.Forms.Button()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        Me.LicenseMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCompany
        '
        Me.txtCompany.AcceptsReturn = True
        Me.txtCompany.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompany.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompany.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.txtCompany, "txtCompany")
        Me.txtCompany.Name = "txtCompany"
        '
        'txtLicence
        '
        Me.txtLicence.AcceptsReturn = True
        Me.txtLicence.BackColor = System.Drawing.SystemColors.Window
        Me.txtLicence.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLicence.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.txtLicence, "txtLicence")
        Me.txtLicence.Name = "txtLicence"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCompanyName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblCompanyName, "lblCompanyName")
        Me.lblCompanyName.Name = "lblCompanyName"
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.SystemColors.Info
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Image1, "Image1")
        Me.Image1.Name = "Image1"
        Me.Image1.TabStop = False
        '
        'lblNumCompaniesAllowedDemo
        '
        resources.ApplyResources(Me.lblNumCompaniesAllowedDemo, "lblNumCompaniesAllowedDemo")
        Me.lblNumCompaniesAllowedDemo.BackColor = System.Drawing.Color.Transparent
        Me.lblNumCompaniesAllowedDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumCompaniesAllowedDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumCompaniesAllowedDemo.Name = "lblNumCompaniesAllowedDemo"
        '
        'lblNumCompaniesAllowed
        '
        resources.ApplyResources(Me.lblNumCompaniesAllowed, "lblNumCompaniesAllowed")
        Me.lblNumCompaniesAllowed.BackColor = System.Drawing.Color.Transparent
        Me.lblNumCompaniesAllowed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumCompaniesAllowed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumCompaniesAllowed.Name = "lblNumCompaniesAllowed"
        '
        'lblOrgLocked
        '
        resources.ApplyResources(Me.lblOrgLocked, "lblOrgLocked")
        Me.lblOrgLocked.BackColor = System.Drawing.Color.Transparent
        Me.lblOrgLocked.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrgLocked.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrgLocked.Name = "lblOrgLocked"
        '
        'lblOrgRegistered
        '
        resources.ApplyResources(Me.lblOrgRegistered, "lblOrgRegistered")
        Me.lblOrgRegistered.BackColor = System.Drawing.Color.Transparent
        Me.lblOrgRegistered.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrgRegistered.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrgRegistered.Name = "lblOrgRegistered"
        '
        'lblOrgDemo
        '
        resources.ApplyResources(Me.lblOrgDemo, "lblOrgDemo")
        Me.lblOrgDemo.BackColor = System.Drawing.Color.Transparent
        Me.lblOrgDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrgDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrgDemo.Name = "lblOrgDemo"
        '
        'lblLicense
        '
        resources.ApplyResources(Me.lblLicense, "lblLicense")
        Me.lblLicense.BackColor = System.Drawing.SystemColors.Info
        Me.lblLicense.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicense.Name = "lblLicense"
        '
        'lblLicence
        '
        resources.ApplyResources(Me.lblLicence, "lblLicence")
        Me.lblLicence.BackColor = System.Drawing.SystemColors.Info
        Me.lblLicence.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicence.Name = "lblLicence"
        '
        'btnUseLicence
        '
        resources.ApplyResources(Me.btnUseLicence, "btnUseLicence")
        Me.btnUseLicence.Name = "btnUseLicence"
        Me.btnUseLicence.UseVisualStyleBackColor = True
        '
        'btnContinue
        '
        resources.ApplyResources(Me.btnContinue, "btnContinue")
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'btnPurchase
        '
        resources.ApplyResources(Me.btnPurchase, "btnPurchase")
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'btnRemoveLicence
        '
        resources.ApplyResources(Me.btnRemoveLicence, "btnRemoveLicence")
        Me.btnRemoveLicence.Name = "btnRemoveLicence"
        Me.btnRemoveLicence.UseVisualStyleBackColor = True
        '
        'pnlInfo
        '
        resources.ApplyResources(Me.pnlInfo, "pnlInfo")
        Me.pnlInfo.BackColor = System.Drawing.SystemColors.Info
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfo.Controls.Add(Me.btnErrorReport)
        Me.pnlInfo.Controls.Add(Me.lblExpire)
        Me.pnlInfo.Controls.Add(Me.lblLicence)
        Me.pnlInfo.Controls.Add(Me.btnRemoveLicence)
        Me.pnlInfo.Controls.Add(Me.Image1)
        Me.pnlInfo.Controls.Add(Me.lblCompanyName)
        Me.pnlInfo.Controls.Add(Me.lblLicense)
        Me.pnlInfo.Controls.Add(Me.btnUseLicence)
        Me.pnlInfo.Controls.Add(Me.lblOrgDemo)
        Me.pnlInfo.Controls.Add(Me.txtLicence)
        Me.pnlInfo.Controls.Add(Me.lblNumCompaniesAllowedDemo)
        Me.pnlInfo.Controls.Add(Me.txtCompany)
        Me.pnlInfo.Controls.Add(Me.lblOrgRegistered)
        Me.pnlInfo.Controls.Add(Me.lblOrgLocked)
        Me.pnlInfo.Controls.Add(Me.lblNumCompaniesAllowed)
        Me.pnlInfo.Name = "pnlInfo"
        '
        'btnErrorReport
        '
        resources.ApplyResources(Me.btnErrorReport, "btnErrorReport")
        Me.btnErrorReport.Name = "btnErrorReport"
        Me.btnErrorReport.UseVisualStyleBackColor = True
        '
        'lblExpire
        '
        resources.ApplyResources(Me.lblExpire, "lblExpire")
        Me.lblExpire.Name = "lblExpire"
        '
        'wbLicense
        '
        resources.ApplyResources(Me.wbLicense, "wbLicense")
        Me.wbLicense.Name = "wbLicense"
        Me.wbLicense.Url = New System.Uri("http://www.vendor.example", System.UriKind.Absolute)
        '
        'LicenseMenu
        '
        Me.LicenseMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        resources.ApplyResources(Me.LicenseMenu, "LicenseMenu")
        Me.LicenseMenu.Name = "LicenseMenu"
        '
        'FilToolStripMenuItem
        '
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistrerKodeToolStripMenuItem, Me.KjøpLisensToolStripMenuItem, Me.FortsettToolStripMenuItem, Me.ToolStripMenuItem1, Me.AvsluttToolStripMenuItem})
        Me.FilToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.FilToolStripMenuItem.Name = "FilToolStripMenuItem"
        resources.ApplyResources(Me.FilToolStripMenuItem, "FilToolStripMenuItem")
        '
        'RegistrerKodeToolStripMenuItem
        '
        Me.RegistrerKodeToolStripMenuItem.Name = "RegistrerKodeToolStripMenuItem"
        resources.ApplyResources(Me.RegistrerKodeToolStripMenuItem, "RegistrerKodeToolStripMenuItem")
        '
        'KjøpLisensToolStripMenuItem
        '
        Me.KjøpLisensToolStripMenuItem.Name = "KjøpLisensToolStripMenuItem"
        resources.ApplyResources(Me.KjøpLisensToolStripMenuItem, "KjøpLisensToolStripMenuItem")
        '
        'FortsettToolStripMenuItem
        '
        Me.FortsettToolStripMenuItem.Name = "FortsettToolStripMenuItem"
        resources.ApplyResources(Me.FortsettToolStripMenuItem, "FortsettToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'AvsluttToolStripMenuItem
        '
        Me.AvsluttToolStripMenuItem.Name = "AvsluttToolStripMenuItem"
        resources.ApplyResources(Me.AvsluttToolStripMenuItem, "AvsluttToolStripMenuItem")
        '
        'RedigerToolStripMenuItem
        '
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
        '
        'btnSMS
        '
        resources.ApplyResources(Me.btnSMS, "btnSMS")
        Me.btnSMS.Name = "btnSMS"
        Me.btnSMS.UseVisualStyleBackColor = True
        '
        'subfrmLicence
        '
        Me.AcceptButton = Me.btnUseLicence
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.btnSMS)
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.wbLicense)
        Me.Controls.Add(Me.LicenseMenu)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.LicenseMenu
        Me.Name = "subfrmLicence"
        Me.ShowInTaskbar = False
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.LicenseMenu.ResumeLayout(False)
        Me.LicenseMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUseLicence As System.Windows.Forms.Button
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnPurchase As System.Windows.Forms.Button
    Friend WithEvents btnRemoveLicence As System.Windows.Forms.Button
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblExpire As System.Windows.Forms.Label
    Friend WithEvents wbLicense As System.Windows.Forms.WebBrowser
    Friend WithEvents btnErrorReport As System.Windows.Forms.Button
    Friend WithEvents LicenseMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrerKodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KjøpLisensToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FortsettToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AvsluttToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedigerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSMS As System.Windows.Forms.Button

End Class
