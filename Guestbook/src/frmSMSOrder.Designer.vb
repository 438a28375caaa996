<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSOrder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMSOrder))
        Me.btnOrder = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblPostalCode = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtPostCode = New System.Windows.Forms.TextBox
        Me.txtPost = New System.Windows.Forms.TextBox
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.txtSignature = New System.Windows.Forms.TextBox
        Me.lblMail = New System.Windows.Forms.Label
        Me.lblSignature = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.chkSendToLANBETEC = New System.Windows.Forms.CheckBox
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtOrgNo = New System.Windows.Forms.TextBox
        Me.lblOrgNo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnReadContract = New System.Windows.Forms.Button
        Me.lblPrice = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.cboCountry = New System.Windows.Forms.ComboBox
        Me.lblContry = New System.Windows.Forms.Label
        Me.lblSendega3rdPart = New System.Windows.Forms.Label
        Me.llblSMSSendega = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnOrder
        '
        Me.btnOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrder.Location = New System.Drawing.Point(286, 528)
        Me.btnOrder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(56, 21)
        Me.btnOrder.TabIndex = 14
        Me.btnOrder.Text = "Bestill"
        Me.btnOrder.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(347, 528)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 21)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Avbryt"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(42, 146)
        Me.lblCompany.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(39, 13)
        Me.lblCompany.TabIndex = 2
        Me.lblCompany.Text = "Firma *"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(42, 192)
        Me.lblAddress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(52, 13)
        Me.lblAddress.TabIndex = 3
        Me.lblAddress.Text = "Adresse *"
        '
        'lblPostalCode
        '
        Me.lblPostalCode.AutoSize = True
        Me.lblPostalCode.Location = New System.Drawing.Point(42, 237)
        Me.lblPostalCode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(100, 13)
        Me.lblPostalCode.TabIndex = 4
        Me.lblPostalCode.Text = "Postnummer/-sted *"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(42, 260)
        Me.lblMobile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(76, 13)
        Me.lblMobile.TabIndex = 6
        Me.lblMobile.Text = "Mobilnummer *"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(147, 144)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(233, 20)
        Me.txtCompany.TabIndex = 1
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(147, 189)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(233, 20)
        Me.txtAddress.TabIndex = 3
        '
        'txtPostCode
        '
        Me.txtPostCode.Location = New System.Drawing.Point(147, 235)
        Me.txtPostCode.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(43, 20)
        Me.txtPostCode.TabIndex = 5
        '
        'txtPost
        '
        Me.txtPost.Location = New System.Drawing.Point(194, 235)
        Me.txtPost.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.Size = New System.Drawing.Size(186, 20)
        Me.txtPost.TabIndex = 6
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(147, 258)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(233, 20)
        Me.txtMobile.TabIndex = 7
        '
        'txtMail
        '
        Me.txtMail.Location = New System.Drawing.Point(147, 305)
        Me.txtMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(233, 20)
        Me.txtMail.TabIndex = 9
        '
        'txtSignature
        '
        Me.txtSignature.Location = New System.Drawing.Point(147, 350)
        Me.txtSignature.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtSignature.Name = "txtSignature"
        Me.txtSignature.Size = New System.Drawing.Size(233, 20)
        Me.txtSignature.TabIndex = 11
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.Location = New System.Drawing.Point(42, 307)
        Me.lblMail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(45, 13)
        Me.lblMail.TabIndex = 14
        Me.lblMail.Text = "E-Post *"
        '
        'lblSignature
        '
        Me.lblSignature.AutoSize = True
        Me.lblSignature.Location = New System.Drawing.Point(42, 353)
        Me.lblSignature.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Size = New System.Drawing.Size(69, 13)
        Me.lblSignature.TabIndex = 15
        Me.lblSignature.Text = "Aktivert av **"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(18, 7)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(385, 117)
        Me.lblInfo.TabIndex = 16
        Me.lblInfo.Text = resources.GetString("lblInfo.Text")
        '
        'chkSendToLANBETEC
        '
        Me.chkSendToLANBETEC.AutoSize = True
        Me.chkSendToLANBETEC.Location = New System.Drawing.Point(44, 373)
        Me.chkSendToLANBETEC.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkSendToLANBETEC.Name = "chkSendToLANBETEC"
        Me.chkSendToLANBETEC.Size = New System.Drawing.Size(269, 17)
        Me.chkSendToLANBETEC.TabIndex = 12
        Me.chkSendToLANBETEC.Text = "Send bestilling til SolmeRa AS for ny lisenskode."
        Me.chkSendToLANBETEC.UseVisualStyleBackColor = True
        '
        'lblAddress2
        '
        Me.lblAddress2.AutoSize = True
        Me.lblAddress2.Location = New System.Drawing.Point(42, 214)
        Me.lblAddress2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(54, 13)
        Me.lblAddress2.TabIndex = 18
        Me.lblAddress2.Text = "Adresse 2"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(147, 212)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(233, 20)
        Me.txtAddress2.TabIndex = 4
        '
        'txtOrgNo
        '
        Me.txtOrgNo.Location = New System.Drawing.Point(147, 167)
        Me.txtOrgNo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtOrgNo.Name = "txtOrgNo"
        Me.txtOrgNo.Size = New System.Drawing.Size(233, 20)
        Me.txtOrgNo.TabIndex = 2
        '
        'lblOrgNo
        '
        Me.lblOrgNo.AutoSize = True
        Me.lblOrgNo.Location = New System.Drawing.Point(42, 169)
        Me.lblOrgNo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblOrgNo.Name = "lblOrgNo"
        Me.lblOrgNo.Size = New System.Drawing.Size(74, 13)
        Me.lblOrgNo.TabIndex = 20
        Me.lblOrgNo.Text = "Org. nummer *"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 403)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "* Må fylles ut"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 425)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(339, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "** Denne brukes som signering av kontrakt, må fylles ut med fullt navn."
        '
        'btnReadContract
        '
        Me.btnReadContract.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReadContract.Location = New System.Drawing.Point(192, 528)
        Me.btnReadContract.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnReadContract.Name = "btnReadContract"
        Me.btnReadContract.Size = New System.Drawing.Size(90, 21)
        Me.btnReadContract.TabIndex = 13
        Me.btnReadContract.Text = "Les avtale"
        Me.btnReadContract.UseVisualStyleBackColor = True
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.Location = New System.Drawing.Point(43, 446)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(292, 26)
        Me.lblPrice.TabIndex = 25
        Me.lblPrice.Text = "Priser Sendega:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Etablering 500,- og fast pris pr mnd a 149,- Pris pr sms 0,39) "
        Me.lblPrice.Visible = False
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(42, 330)
        Me.lblPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(52, 13)
        Me.lblPassword.TabIndex = 26
        Me.lblPassword.Text = "Passord *"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(147, 327)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(233, 20)
        Me.txtPassword.TabIndex = 10
        '
        'cboCountry
        '
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(147, 280)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(233, 21)
        Me.cboCountry.TabIndex = 8
        '
        'lblContry
        '
        Me.lblContry.AutoSize = True
        Me.lblContry.Location = New System.Drawing.Point(42, 283)
        Me.lblContry.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblContry.Name = "lblContry"
        Me.lblContry.Size = New System.Drawing.Size(38, 13)
        Me.lblContry.TabIndex = 28
        Me.lblContry.Text = "Land *"
        '
        'lblSendega3rdPart
        '
        Me.lblSendega3rdPart.AutoSize = True
        Me.lblSendega3rdPart.Location = New System.Drawing.Point(43, 483)
        Me.lblSendega3rdPart.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSendega3rdPart.Name = "lblSendega3rdPart"
        Me.lblSendega3rdPart.Size = New System.Drawing.Size(261, 39)
        Me.lblSendega3rdPart.TabIndex = 29
        Me.lblSendega3rdPart.Text = "Sendega er 3 parts leverandør av SMS løsninger." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SolmeRa AS er på ingen måte juridisk ansvarlig for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feil eller m" & _
            "angler hos Sendega."
        '
        'llblSMSSendega
        '
        Me.llblSMSSendega.AutoSize = True
        Me.llblSMSSendega.Location = New System.Drawing.Point(42, 532)
        Me.llblSMSSendega.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.llblSMSSendega.Name = "llblSMSSendega"
        Me.llblSMSSendega.Size = New System.Drawing.Size(98, 13)
        Me.llblSMSSendega.TabIndex = 30
        Me.llblSMSSendega.TabStop = True
        Me.llblSMSSendega.Text = "www.sendega.com"
        '
        'frmSMSOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 567)
        Me.Controls.Add(Me.llblSMSSendega)
        Me.Controls.Add(Me.lblSendega3rdPart)
        Me.Controls.Add(Me.lblContry)
        Me.Controls.Add(Me.cboCountry)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.btnReadContract)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOrgNo)
        Me.Controls.Add(Me.lblOrgNo)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.lblAddress2)
        Me.Controls.Add(Me.chkSendToLANBETEC)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblSignature)
        Me.Controls.Add(Me.lblMail)
        Me.Controls.Add(Me.txtSignature)
        Me.Controls.Add(Me.txtMail)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtPost)
        Me.Controls.Add(Me.txtPostCode)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.lblMobile)
        Me.Controls.Add(Me.lblPostalCode)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOrder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(418, 595)
        Me.Name = "frmSMSOrder"
        Me.ShowInTaskbar = False
        Me.Text = "Bestill Sendega SMS Konto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOrder As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblPostalCode As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents txtPost As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtSignature As System.Windows.Forms.TextBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblSignature As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents chkSendToLANBETEC As System.Windows.Forms.CheckBox
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOrgNo As System.Windows.Forms.TextBox
    Friend WithEvents lblOrgNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnReadContract As System.Windows.Forms.Button
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents lblContry As System.Windows.Forms.Label
    Friend WithEvents lblSendega3rdPart As System.Windows.Forms.Label
    Friend WithEvents llblSMSSendega As System.Windows.Forms.LinkLabel
End Class
