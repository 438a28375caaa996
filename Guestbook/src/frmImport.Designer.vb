<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmImport
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public ImportToolTip As System.Windows.Forms.ToolTip
    Public WithEvents btnDisconnect As System.Windows.Forms.Button
    Public WithEvents chkOwnBarCode As System.Windows.Forms.CheckBox
    Public WithEvents txtFieldSep As System.Windows.Forms.TextBox
    Public WithEvents btnFindPath As System.Windows.Forms.Button
    Public WithEvents txtFilePath As System.Windows.Forms.TextBox
    Public WithEvents lblFSep As System.Windows.Forms.Label
    Public WithEvents fraFileSetup As System.Windows.Forms.GroupBox
    Public WithEvents btnDisconnectAll As System.Windows.Forms.Button
    Public WithEvents btnConnect As System.Windows.Forms.Button
    Public WithEvents _lvxl_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lvxl As System.Windows.Forms.ListView
    Public WithEvents _lvfld_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lvfld_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lvfld As System.Windows.Forms.ListView
    Public WithEvents btnCancel As System.Windows.Forms.Button
    Public cdsOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents btnOk As System.Windows.Forms.Button
    Public WithEvents lblxlFieldSetup As System.Windows.Forms.Label
    Public WithEvents lblFieldSetup As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport))
        Me.ImportToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lvfld = New System.Windows.Forms.ListView
        Me._lvfld_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lvfld_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me.btnDisconnect = New System.Windows.Forms.Button
        Me.chkOwnBarCode = New System.Windows.Forms.CheckBox
        Me.fraFileSetup = New System.Windows.Forms.GroupBox
        Me.chkRegDate = New System.Windows.Forms.CheckBox
        Me.txtFieldSep = New System.Windows.Forms.TextBox
        Me.btnFindPath = New System.Windows.Forms.Button
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.lblFSep = New System.Windows.Forms.Label
        Me.btnDisconnectAll = New System.Windows.Forms.Button
        Me.btnConnect = New System.Windows.Forms.Button
        Me.pbImport = New System.Windows.Forms.ProgressBar
        Me.lvxl = New System.Windows.Forms.ListView
        Me._lvxl_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.lblxlFieldSetup = New System.Windows.Forms.Label
        Me.lblFieldSetup = New System.Windows.Forms.Label
        Me.cdsOpen = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblEmployee = New System.Windows.Forms.Label
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.SettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblGroup = New System.Windows.Forms.Label
        Me.btnConnectByName = New System.Windows.Forms.Button
        Me.fraFileSetup.SuspendLayout()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImportToolTip
        '
        Me.ImportToolTip.AutoPopDelay = 10000
        Me.ImportToolTip.InitialDelay = 500
        Me.ImportToolTip.ReshowDelay = 100
        '
        'lvfld
        '
        resources.ApplyResources(Me.lvfld, "lvfld")
        Me.lvfld.BackColor = System.Drawing.SystemColors.Window
        Me.lvfld.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lvfld_ColumnHeader_1, Me._lvfld_ColumnHeader_2})
        Me.lvfld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvfld.FullRowSelect = True
        Me.lvfld.GridLines = True
        Me.lvfld.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvfld.HideSelection = False
        Me.lvfld.MultiSelect = False
        Me.lvfld.Name = "lvfld"
        Me.ImportToolTip.SetToolTip(Me.lvfld, resources.GetString("lvfld.ToolTip"))
        Me.lvfld.UseCompatibleStateImageBehavior = False
        Me.lvfld.View = System.Windows.Forms.View.Details
        '
        '_lvfld_ColumnHeader_1
        '
        resources.ApplyResources(Me._lvfld_ColumnHeader_1, "_lvfld_ColumnHeader_1")
        '
        '_lvfld_ColumnHeader_2
        '
        resources.ApplyResources(Me._lvfld_ColumnHeader_2, "_lvfld_ColumnHeader_2")
        '
        'btnDisconnect
        '
        resources.ApplyResources(Me.btnDisconnect, "btnDisconnect")
        Me.btnDisconnect.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisconnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.ImportToolTip.SetToolTip(Me.btnDisconnect, resources.GetString("btnDisconnect.ToolTip"))
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'chkOwnBarCode
        '
        resources.ApplyResources(Me.chkOwnBarCode, "chkOwnBarCode")
        Me.chkOwnBarCode.BackColor = System.Drawing.Color.Transparent
        Me.chkOwnBarCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOwnBarCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOwnBarCode.Name = "chkOwnBarCode"
        Me.ImportToolTip.SetToolTip(Me.chkOwnBarCode, resources.GetString("chkOwnBarCode.ToolTip"))
        Me.chkOwnBarCode.UseVisualStyleBackColor = False
        '
        'fraFileSetup
        '
        resources.ApplyResources(Me.fraFileSetup, "fraFileSetup")
        Me.fraFileSetup.BackColor = System.Drawing.Color.Transparent
        Me.fraFileSetup.Controls.Add(Me.chkRegDate)
        Me.fraFileSetup.Controls.Add(Me.txtFieldSep)
        Me.fraFileSetup.Controls.Add(Me.btnFindPath)
        Me.fraFileSetup.Controls.Add(Me.txtFilePath)
        Me.fraFileSetup.Controls.Add(Me.chkOwnBarCode)
        Me.fraFileSetup.Controls.Add(Me.lblFSep)
        Me.fraFileSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraFileSetup.Name = "fraFileSetup"
        Me.fraFileSetup.TabStop = False
        Me.ImportToolTip.SetToolTip(Me.fraFileSetup, resources.GetString("fraFileSetup.ToolTip"))
        '
        'chkRegDate
        '
        resources.ApplyResources(Me.chkRegDate, "chkRegDate")
        Me.chkRegDate.Name = "chkRegDate"
        Me.ImportToolTip.SetToolTip(Me.chkRegDate, resources.GetString("chkRegDate.ToolTip"))
        Me.chkRegDate.UseVisualStyleBackColor = True
        '
        'txtFieldSep
        '
        Me.txtFieldSep.AcceptsReturn = True
        resources.ApplyResources(Me.txtFieldSep, "txtFieldSep")
        Me.txtFieldSep.BackColor = System.Drawing.SystemColors.Window
        Me.txtFieldSep.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFieldSep.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFieldSep.Name = "txtFieldSep"
        Me.ImportToolTip.SetToolTip(Me.txtFieldSep, resources.GetString("txtFieldSep.ToolTip"))
        '
        'btnFindPath
        '
        resources.ApplyResources(Me.btnFindPath, "btnFindPath")
        Me.btnFindPath.BackColor = System.Drawing.SystemColors.Control
        Me.btnFindPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFindPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFindPath.Name = "btnFindPath"
        Me.ImportToolTip.SetToolTip(Me.btnFindPath, resources.GetString("btnFindPath.ToolTip"))
        Me.btnFindPath.UseVisualStyleBackColor = True
        '
        'txtFilePath
        '
        Me.txtFilePath.AcceptsReturn = True
        resources.ApplyResources(Me.txtFilePath, "txtFilePath")
        Me.txtFilePath.BackColor = System.Drawing.SystemColors.Window
        Me.txtFilePath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFilePath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFilePath.Name = "txtFilePath"
        Me.ImportToolTip.SetToolTip(Me.txtFilePath, resources.GetString("txtFilePath.ToolTip"))
        '
        'lblFSep
        '
        resources.ApplyResources(Me.lblFSep, "lblFSep")
        Me.lblFSep.BackColor = System.Drawing.Color.Transparent
        Me.lblFSep.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFSep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFSep.Name = "lblFSep"
        Me.ImportToolTip.SetToolTip(Me.lblFSep, resources.GetString("lblFSep.ToolTip"))
        '
        'btnDisconnectAll
        '
        resources.ApplyResources(Me.btnDisconnectAll, "btnDisconnectAll")
        Me.btnDisconnectAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisconnectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDisconnectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDisconnectAll.Name = "btnDisconnectAll"
        Me.ImportToolTip.SetToolTip(Me.btnDisconnectAll, resources.GetString("btnDisconnectAll.ToolTip"))
        Me.btnDisconnectAll.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        resources.ApplyResources(Me.btnConnect, "btnConnect")
        Me.btnConnect.BackColor = System.Drawing.SystemColors.Control
        Me.btnConnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConnect.Name = "btnConnect"
        Me.ImportToolTip.SetToolTip(Me.btnConnect, resources.GetString("btnConnect.ToolTip"))
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'pbImport
        '
        resources.ApplyResources(Me.pbImport, "pbImport")
        Me.pbImport.ForeColor = System.Drawing.Color.Lime
        Me.pbImport.Name = "pbImport"
        Me.pbImport.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ImportToolTip.SetToolTip(Me.pbImport, resources.GetString("pbImport.ToolTip"))
        '
        'lvxl
        '
        resources.ApplyResources(Me.lvxl, "lvxl")
        Me.lvxl.BackColor = System.Drawing.SystemColors.Window
        Me.lvxl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lvxl_ColumnHeader_1})
        Me.lvxl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvxl.FullRowSelect = True
        Me.lvxl.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvxl.HideSelection = False
        Me.lvxl.MultiSelect = False
        Me.lvxl.Name = "lvxl"
        Me.ImportToolTip.SetToolTip(Me.lvxl, resources.GetString("lvxl.ToolTip"))
        Me.lvxl.UseCompatibleStateImageBehavior = False
        Me.lvxl.View = System.Windows.Forms.View.Details
        '
        '_lvxl_ColumnHeader_1
        '
        resources.ApplyResources(Me._lvxl_ColumnHeader_1, "_lvxl_ColumnHeader_1")
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Name = "btnCancel"
        Me.ImportToolTip.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOk.Name = "btnOk"
        Me.ImportToolTip.SetToolTip(Me.btnOk, resources.GetString("btnOk.ToolTip"))
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'lblxlFieldSetup
        '
        resources.ApplyResources(Me.lblxlFieldSetup, "lblxlFieldSetup")
        Me.lblxlFieldSetup.BackColor = System.Drawing.Color.Transparent
        Me.lblxlFieldSetup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblxlFieldSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblxlFieldSetup.Name = "lblxlFieldSetup"
        Me.ImportToolTip.SetToolTip(Me.lblxlFieldSetup, resources.GetString("lblxlFieldSetup.ToolTip"))
        '
        'lblFieldSetup
        '
        resources.ApplyResources(Me.lblFieldSetup, "lblFieldSetup")
        Me.lblFieldSetup.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldSetup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFieldSetup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFieldSetup.Name = "lblFieldSetup"
        Me.ImportToolTip.SetToolTip(Me.lblFieldSetup, resources.GetString("lblFieldSetup.ToolTip"))
        '
        'cdsOpen
        '
        resources.ApplyResources(Me.cdsOpen, "cdsOpen")
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ImportToolTip.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'cboCompany
        '
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.DataSource = Me.CompanyBindingSource
        Me.cboCompany.DisplayMember = "Name"
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.Name = "cboCompany"
        Me.ImportToolTip.SetToolTip(Me.cboCompany, resources.GetString("cboCompany.ToolTip"))
        Me.cboCompany.ValueMember = "ID"
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataSource = GetType(Guestbook.Types.Company)
        '
        'lblEmployee
        '
        resources.ApplyResources(Me.lblEmployee, "lblEmployee")
        Me.lblEmployee.Name = "lblEmployee"
        Me.ImportToolTip.SetToolTip(Me.lblEmployee, resources.GetString("lblEmployee.ToolTip"))
        '
        'cboEmployee
        '
        resources.ApplyResources(Me.cboEmployee, "cboEmployee")
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Name = "cboEmployee"
        Me.ImportToolTip.SetToolTip(Me.cboEmployee, resources.GetString("cboEmployee.ToolTip"))
        '
        'cboGroup
        '
        resources.ApplyResources(Me.cboGroup, "cboGroup")
        Me.cboGroup.DataSource = Me.SettingsBindingSource
        Me.cboGroup.DisplayMember = "Groups"
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Name = "cboGroup"
        Me.ImportToolTip.SetToolTip(Me.cboGroup, resources.GetString("cboGroup.ToolTip"))
        '
        'SettingsBindingSource
        '
        Me.SettingsBindingSource.DataSource = GetType(Guestbook.Types.Settings)
        '
        'lblGroup
        '
        resources.ApplyResources(Me.lblGroup, "lblGroup")
        Me.lblGroup.Name = "lblGroup"
        Me.ImportToolTip.SetToolTip(Me.lblGroup, resources.GetString("lblGroup.ToolTip"))
        '
        'btnConnectByName
        '
        resources.ApplyResources(Me.btnConnectByName, "btnConnectByName")
        Me.btnConnectByName.Name = "btnConnectByName"
        Me.ImportToolTip.SetToolTip(Me.btnConnectByName, resources.GetString("btnConnectByName.ToolTip"))
        Me.btnConnectByName.UseVisualStyleBackColor = True
        '
        'frmImport
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnConnectByName)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.cboEmployee)
        Me.Controls.Add(Me.lblEmployee)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(Me.btnDisconnect)
        Me.Controls.Add(Me.fraFileSetup)
        Me.Controls.Add(Me.btnDisconnectAll)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.pbImport)
        Me.Controls.Add(Me.lvxl)
        Me.Controls.Add(Me.lvfld)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblxlFieldSetup)
        Me.Controls.Add(Me.lblFieldSetup)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ImportToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.fraFileSetup.ResumeLayout(False)
        Me.fraFileSetup.PerformLayout()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbImport As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents chkRegDate As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents SettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnConnectByName As System.Windows.Forms.Button
#End Region
End Class
