<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewEmployee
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
        Me.components = New System.ComponentModel.Container
        Dim EmployeeNoLabel As System.Windows.Forms.Label
        Dim NameLabel As System.Windows.Forms.Label
        Dim TitleLabel As System.Windows.Forms.Label
        Dim PhoneLabel As System.Windows.Forms.Label
        Dim HomePhoneLabel As System.Windows.Forms.Label
        Dim MobileLabel As System.Windows.Forms.Label
        Dim MailAddressLabel As System.Windows.Forms.Label
        Dim WebAddressLabel As System.Windows.Forms.Label
        Dim BarcodeLabel As System.Windows.Forms.Label
        Dim lblCompany As System.Windows.Forms.Label
        Dim UserNameLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewEmployee))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.txtEmployeeNo = New System.Windows.Forms.TextBox
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtHomePhone = New System.Windows.Forms.TextBox
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtMailAddress = New System.Windows.Forms.TextBox
        Me.txtWebAddress = New System.Windows.Forms.TextBox
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.btnBarcodeCheck = New System.Windows.Forms.Button
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtDepartment = New System.Windows.Forms.TextBox
        EmployeeNoLabel = New System.Windows.Forms.Label
        NameLabel = New System.Windows.Forms.Label
        TitleLabel = New System.Windows.Forms.Label
        PhoneLabel = New System.Windows.Forms.Label
        HomePhoneLabel = New System.Windows.Forms.Label
        MobileLabel = New System.Windows.Forms.Label
        MailAddressLabel = New System.Windows.Forms.Label
        WebAddressLabel = New System.Windows.Forms.Label
        BarcodeLabel = New System.Windows.Forms.Label
        lblCompany = New System.Windows.Forms.Label
        UserNameLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmployeeNoLabel
        '
        resources.ApplyResources(EmployeeNoLabel, "EmployeeNoLabel")
        EmployeeNoLabel.Name = "EmployeeNoLabel"
        '
        'NameLabel
        '
        resources.ApplyResources(NameLabel, "NameLabel")
        NameLabel.Name = "NameLabel"
        '
        'TitleLabel
        '
        resources.ApplyResources(TitleLabel, "TitleLabel")
        TitleLabel.Name = "TitleLabel"
        '
        'PhoneLabel
        '
        resources.ApplyResources(PhoneLabel, "PhoneLabel")
        PhoneLabel.Name = "PhoneLabel"
        '
        'HomePhoneLabel
        '
        resources.ApplyResources(HomePhoneLabel, "HomePhoneLabel")
        HomePhoneLabel.Name = "HomePhoneLabel"
        '
        'MobileLabel
        '
        resources.ApplyResources(MobileLabel, "MobileLabel")
        MobileLabel.Name = "MobileLabel"
        '
        'MailAddressLabel
        '
        resources.ApplyResources(MailAddressLabel, "MailAddressLabel")
        MailAddressLabel.Name = "MailAddressLabel"
        '
        'WebAddressLabel
        '
        resources.ApplyResources(WebAddressLabel, "WebAddressLabel")
        WebAddressLabel.Name = "WebAddressLabel"
        '
        'BarcodeLabel
        '
        resources.ApplyResources(BarcodeLabel, "BarcodeLabel")
        BarcodeLabel.Name = "BarcodeLabel"
        '
        'lblCompany
        '
        resources.ApplyResources(lblCompany, "lblCompany")
        lblCompany.Name = "lblCompany"
        '
        'UserNameLabel
        '
        resources.ApplyResources(UserNameLabel, "UserNameLabel")
        UserNameLabel.Name = "UserNameLabel"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Name = "btnOk"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'txtEmployeeNo
        '
        Me.txtEmployeeNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "EmployeeNo", True))
        resources.ApplyResources(Me.txtEmployeeNo, "txtEmployeeNo")
        Me.txtEmployeeNo.Name = "txtEmployeeNo"
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataSource = GetType(Guestbook.Types.Employee)
        '
        'txtName
        '
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Name", True))
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        '
        'txtTitle
        '
        Me.txtTitle.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Title", True))
        resources.ApplyResources(Me.txtTitle, "txtTitle")
        Me.txtTitle.Name = "txtTitle"
        '
        'txtPhone
        '
        Me.txtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Phone", True))
        resources.ApplyResources(Me.txtPhone, "txtPhone")
        Me.txtPhone.Name = "txtPhone"
        '
        'txtHomePhone
        '
        Me.txtHomePhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "HomePhone", True))
        resources.ApplyResources(Me.txtHomePhone, "txtHomePhone")
        Me.txtHomePhone.Name = "txtHomePhone"
        '
        'txtMobile
        '
        Me.txtMobile.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Mobile", True))
        resources.ApplyResources(Me.txtMobile, "txtMobile")
        Me.txtMobile.Name = "txtMobile"
        '
        'txtMailAddress
        '
        Me.txtMailAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "MailAddress", True))
        resources.ApplyResources(Me.txtMailAddress, "txtMailAddress")
        Me.txtMailAddress.Name = "txtMailAddress"
        '
        'txtWebAddress
        '
        Me.txtWebAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "WebAddress", True))
        resources.ApplyResources(Me.txtWebAddress, "txtWebAddress")
        Me.txtWebAddress.Name = "txtWebAddress"
        '
        'txtBarcode
        '
        Me.txtBarcode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Barcode", True))
        resources.ApplyResources(Me.txtBarcode, "txtBarcode")
        Me.txtBarcode.Name = "txtBarcode"
        '
        'cboCompany
        '
        Me.cboCompany.DataSource = Me.CompanyBindingSource
        Me.cboCompany.DisplayMember = "Name"
        Me.cboCompany.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.ValueMember = "ID"
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataSource = GetType(Guestbook.Types.Company)
        '
        'txtUserName
        '
        Me.txtUserName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "UserName", True))
        resources.ApplyResources(Me.txtUserName, "txtUserName")
        Me.txtUserName.Name = "txtUserName"
        '
        'btnBarcodeCheck
        '
        resources.ApplyResources(Me.btnBarcodeCheck, "btnBarcodeCheck")
        Me.btnBarcodeCheck.Name = "btnBarcodeCheck"
        Me.btnBarcodeCheck.UseVisualStyleBackColor = True
        '
        'txtFirstName
        '
        Me.txtFirstName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "FirstName", True))
        resources.ApplyResources(Me.txtFirstName, "txtFirstName")
        Me.txtFirstName.Name = "txtFirstName"
        '
        'txtLastName
        '
        Me.txtLastName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "LastName", True))
        resources.ApplyResources(Me.txtLastName, "txtLastName")
        Me.txtLastName.Name = "txtLastName"
        '
        'txtDepartment
        '
        Me.txtDepartment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmployeeBindingSource, "Department", True))
        resources.ApplyResources(Me.txtDepartment, "txtDepartment")
        Me.txtDepartment.Name = "txtDepartment"
        '
        'frmNewEmployee
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.txtDepartment)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.btnBarcodeCheck)
        Me.Controls.Add(UserNameLabel)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(lblCompany)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(EmployeeNoLabel)
        Me.Controls.Add(Me.txtEmployeeNo)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(TitleLabel)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(PhoneLabel)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(HomePhoneLabel)
        Me.Controls.Add(Me.txtHomePhone)
        Me.Controls.Add(MobileLabel)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(MailAddressLabel)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(WebAddressLabel)
        Me.Controls.Add(Me.txtWebAddress)
        Me.Controls.Add(BarcodeLabel)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmNewEmployee"
        Me.ShowInTaskbar = False
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtEmployeeNo As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtHomePhone As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtWebAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnBarcodeCheck As System.Windows.Forms.Button
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
End Class
