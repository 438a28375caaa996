<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportAD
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportAD))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblADSchema = New System.Windows.Forms.Label()
        Me.txtADSchemaPath = New System.Windows.Forms.TextBox()
        Me.lblUsr = New System.Windows.Forms.Label()
        Me.lblPwd = New System.Windows.Forms.Label()
        Me.txtUName = New System.Windows.Forms.TextBox()
        Me.txtPWord = New System.Windows.Forms.TextBox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.chkSchema = New System.Windows.Forms.CheckBox()
        Me.grpSchema = New System.Windows.Forms.GroupBox()
        Me.grpLogin = New System.Windows.Forms.GroupBox()
        Me.chkLogin = New System.Windows.Forms.CheckBox()
        Me.grpFilter = New System.Windows.Forms.GroupBox()
        Me.chkFilter = New System.Windows.Forms.CheckBox()
        Me.lblTransFromAD = New System.Windows.Forms.Label()
        Me.lblTransfer = New System.Windows.Forms.Label()
        Me.btnLoadFromAD = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.ADDataGridView = New System.Windows.Forms.DataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SkipDataGridView = New System.Windows.Forms.DataGridView()
        Me.UserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeSkipBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSchema.SuspendLayout()
        Me.grpLogin.SuspendLayout()
        Me.grpFilter.SuspendLayout()
        CType(Me.ADDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkipDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeSkipBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Name = "btnOk"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cboCompany
        '
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.DataSource = Me.CompanyBindingSource
        Me.cboCompany.DisplayMember = "Name"
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.ValueMember = "ID"
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataSource = GetType(Guestbook.Types.Company)
        '
        'lblCompany
        '
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        '
        'lblADSchema
        '
        resources.ApplyResources(Me.lblADSchema, "lblADSchema")
        Me.lblADSchema.Name = "lblADSchema"
        '
        'txtADSchemaPath
        '
        resources.ApplyResources(Me.txtADSchemaPath, "txtADSchemaPath")
        Me.txtADSchemaPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "SchemaPath", True))
        Me.txtADSchemaPath.Name = "txtADSchemaPath"
        '
        'lblUsr
        '
        resources.ApplyResources(Me.lblUsr, "lblUsr")
        Me.lblUsr.Name = "lblUsr"
        '
        'lblPwd
        '
        resources.ApplyResources(Me.lblPwd, "lblPwd")
        Me.lblPwd.Name = "lblPwd"
        '
        'txtUName
        '
        resources.ApplyResources(Me.txtUName, "txtUName")
        Me.txtUName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "UserName", True))
        Me.txtUName.Name = "txtUName"
        '
        'txtPWord
        '
        resources.ApplyResources(Me.txtPWord, "txtPWord")
        Me.txtPWord.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "Password", True))
        Me.txtPWord.Name = "txtPWord"
        '
        'lblFilter
        '
        resources.ApplyResources(Me.lblFilter, "lblFilter")
        Me.lblFilter.Name = "lblFilter"
        '
        'txtFilter
        '
        resources.ApplyResources(Me.txtFilter, "txtFilter")
        Me.txtFilter.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CompanyBindingSource, "ObjectCategoryName", True))
        Me.txtFilter.Name = "txtFilter"
        '
        'btnTest
        '
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'chkSchema
        '
        resources.ApplyResources(Me.chkSchema, "chkSchema")
        Me.chkSchema.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "Schema", True))
        Me.chkSchema.Name = "chkSchema"
        Me.chkSchema.UseVisualStyleBackColor = True
        '
        'grpSchema
        '
        resources.ApplyResources(Me.grpSchema, "grpSchema")
        Me.grpSchema.Controls.Add(Me.txtADSchemaPath)
        Me.grpSchema.Controls.Add(Me.chkSchema)
        Me.grpSchema.Controls.Add(Me.lblADSchema)
        Me.grpSchema.Name = "grpSchema"
        Me.grpSchema.TabStop = False
        '
        'grpLogin
        '
        resources.ApplyResources(Me.grpLogin, "grpLogin")
        Me.grpLogin.Controls.Add(Me.chkLogin)
        Me.grpLogin.Controls.Add(Me.txtUName)
        Me.grpLogin.Controls.Add(Me.lblUsr)
        Me.grpLogin.Controls.Add(Me.txtPWord)
        Me.grpLogin.Controls.Add(Me.lblPwd)
        Me.grpLogin.Name = "grpLogin"
        Me.grpLogin.TabStop = False
        '
        'chkLogin
        '
        resources.ApplyResources(Me.chkLogin, "chkLogin")
        Me.chkLogin.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "Login", True))
        Me.chkLogin.Name = "chkLogin"
        Me.chkLogin.UseVisualStyleBackColor = True
        '
        'grpFilter
        '
        resources.ApplyResources(Me.grpFilter, "grpFilter")
        Me.grpFilter.Controls.Add(Me.chkFilter)
        Me.grpFilter.Controls.Add(Me.txtFilter)
        Me.grpFilter.Controls.Add(Me.lblFilter)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.TabStop = False
        '
        'chkFilter
        '
        resources.ApplyResources(Me.chkFilter, "chkFilter")
        Me.chkFilter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.CompanyBindingSource, "ObjectCategory", True))
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.UseVisualStyleBackColor = True
        '
        'lblTransFromAD
        '
        resources.ApplyResources(Me.lblTransFromAD, "lblTransFromAD")
        Me.lblTransFromAD.Name = "lblTransFromAD"
        '
        'lblTransfer
        '
        resources.ApplyResources(Me.lblTransfer, "lblTransfer")
        Me.lblTransfer.Name = "lblTransfer"
        '
        'btnLoadFromAD
        '
        resources.ApplyResources(Me.btnLoadFromAD, "btnLoadFromAD")
        Me.btnLoadFromAD.Name = "btnLoadFromAD"
        Me.btnLoadFromAD.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        resources.ApplyResources(Me.btnRemove, "btnRemove")
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'ADDataGridView
        '
        resources.ApplyResources(Me.ADDataGridView, "ADDataGridView")
        Me.ADDataGridView.AllowDrop = True
        Me.ADDataGridView.AllowUserToAddRows = False
        Me.ADDataGridView.AllowUserToDeleteRows = False
        Me.ADDataGridView.AutoGenerateColumns = False
        Me.ADDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ADDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ADDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.UserNameDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn})
        Me.ADDataGridView.DataSource = Me.EmployeeBindingSource
        Me.ADDataGridView.Name = "ADDataGridView"
        Me.ADDataGridView.ReadOnly = True
        Me.ADDataGridView.RowTemplate.Height = 24
        Me.ADDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        resources.ApplyResources(Me.IdDataGridViewTextBoxColumn, "IdDataGridViewTextBoxColumn")
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        '
        'UserNameDataGridViewTextBoxColumn
        '
        Me.UserNameDataGridViewTextBoxColumn.DataPropertyName = "UserName"
        resources.ApplyResources(Me.UserNameDataGridViewTextBoxColumn, "UserNameDataGridViewTextBoxColumn")
        Me.UserNameDataGridViewTextBoxColumn.Name = "UserNameDataGridViewTextBoxColumn"
        Me.UserNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        resources.ApplyResources(Me.NameDataGridViewTextBoxColumn, "NameDataGridViewTextBoxColumn")
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataSource = GetType(Guestbook.Types.Employee)
        '
        'SkipDataGridView
        '
        resources.ApplyResources(Me.SkipDataGridView, "SkipDataGridView")
        Me.SkipDataGridView.AllowDrop = True
        Me.SkipDataGridView.AllowUserToAddRows = False
        Me.SkipDataGridView.AllowUserToDeleteRows = False
        Me.SkipDataGridView.AutoGenerateColumns = False
        Me.SkipDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SkipDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SkipDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UserName, Me.NameDataGridViewTextBoxColumn1, Me.CompanyId})
        Me.SkipDataGridView.DataSource = Me.EmployeeSkipBindingSource
        Me.SkipDataGridView.Name = "SkipDataGridView"
        Me.SkipDataGridView.ReadOnly = True
        Me.SkipDataGridView.RowTemplate.Height = 24
        Me.SkipDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'UserName
        '
        Me.UserName.DataPropertyName = "UserID"
        resources.ApplyResources(Me.UserName, "UserName")
        Me.UserName.Name = "UserName"
        Me.UserName.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn1
        '
        Me.NameDataGridViewTextBoxColumn1.DataPropertyName = "Name"
        resources.ApplyResources(Me.NameDataGridViewTextBoxColumn1, "NameDataGridViewTextBoxColumn1")
        Me.NameDataGridViewTextBoxColumn1.Name = "NameDataGridViewTextBoxColumn1"
        Me.NameDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CompanyId
        '
        Me.CompanyId.DataPropertyName = "Company"
        resources.ApplyResources(Me.CompanyId, "CompanyId")
        Me.CompanyId.Name = "CompanyId"
        Me.CompanyId.ReadOnly = True
        '
        'EmployeeSkipBindingSource
        '
        Me.EmployeeSkipBindingSource.DataSource = GetType(Guestbook.Types.Employee)
        '
        'frmImportAD
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.SkipDataGridView)
        Me.Controls.Add(Me.ADDataGridView)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnLoadFromAD)
        Me.Controls.Add(Me.lblTransfer)
        Me.Controls.Add(Me.lblTransFromAD)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.grpLogin)
        Me.Controls.Add(Me.grpSchema)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Name = "frmImportAD"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSchema.ResumeLayout(False)
        Me.grpSchema.PerformLayout()
        Me.grpLogin.ResumeLayout(False)
        Me.grpLogin.PerformLayout()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.ADDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkipDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeSkipBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblADSchema As System.Windows.Forms.Label
    Friend WithEvents txtADSchemaPath As System.Windows.Forms.TextBox
    Friend WithEvents lblUsr As System.Windows.Forms.Label
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents txtUName As System.Windows.Forms.TextBox
    Friend WithEvents txtPWord As System.Windows.Forms.TextBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents chkSchema As System.Windows.Forms.CheckBox
    Friend WithEvents grpSchema As System.Windows.Forms.GroupBox
    Friend WithEvents grpLogin As System.Windows.Forms.GroupBox
    Friend WithEvents chkLogin As System.Windows.Forms.CheckBox
    Friend WithEvents grpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblTransFromAD As System.Windows.Forms.Label
    Friend WithEvents lblTransfer As System.Windows.Forms.Label
    Friend WithEvents btnLoadFromAD As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents ADDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SkipDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeeSkipBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IdDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyId As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
