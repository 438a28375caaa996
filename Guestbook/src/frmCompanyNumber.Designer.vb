<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyNumber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyNumber))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnAvbryt = New System.Windows.Forms.Button()
        Me.companyGroupBox = New System.Windows.Forms.GroupBox()
        Me.CompanyDataGridView = New System.Windows.Forms.DataGridView()
        Me.CompanyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFunctionName = New System.Windows.Forms.TextBox()
        Me.txtCompanyMobileNumber = New System.Windows.Forms.TextBox()
        Me.ButtonCompanyFunctionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CompanyIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.companyGroupBox.SuspendLayout()
        CType(Me.CompanyDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonCompanyFunctionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(350, 336)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnAvbryt
        '
        Me.btnAvbryt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvbryt.Location = New System.Drawing.Point(269, 336)
        Me.btnAvbryt.Name = "btnAvbryt"
        Me.btnAvbryt.Size = New System.Drawing.Size(75, 23)
        Me.btnAvbryt.TabIndex = 1
        Me.btnAvbryt.Text = "Avbryt"
        Me.btnAvbryt.UseVisualStyleBackColor = True
        '
        'companyGroupBox
        '
        Me.companyGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.companyGroupBox.Controls.Add(Me.CompanyDataGridView)
        Me.companyGroupBox.Location = New System.Drawing.Point(12, 95)
        Me.companyGroupBox.Name = "companyGroupBox"
        Me.companyGroupBox.Size = New System.Drawing.Size(251, 264)
        Me.companyGroupBox.TabIndex = 2
        Me.companyGroupBox.TabStop = False
        Me.companyGroupBox.Text = "Firma"
        '
        'CompanyDataGridView
        '
        Me.CompanyDataGridView.AllowUserToAddRows = False
        Me.CompanyDataGridView.AllowUserToDeleteRows = False
        Me.CompanyDataGridView.AllowUserToResizeColumns = False
        Me.CompanyDataGridView.AllowUserToResizeRows = False
        Me.CompanyDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CompanyDataGridView.AutoGenerateColumns = False
        Me.CompanyDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.CompanyDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CompanyDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.CompanyDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CompanyDataGridView.ColumnHeadersVisible = False
        Me.CompanyDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CompanyIdDataGridViewTextBoxColumn, Me.CompanyName})
        Me.CompanyDataGridView.DataSource = Me.ButtonCompanyFunctionBindingSource
        Me.CompanyDataGridView.Location = New System.Drawing.Point(6, 21)
        Me.CompanyDataGridView.MultiSelect = False
        Me.CompanyDataGridView.Name = "CompanyDataGridView"
        Me.CompanyDataGridView.ReadOnly = True
        Me.CompanyDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.CompanyDataGridView.RowHeadersVisible = False
        Me.CompanyDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CompanyDataGridView.RowTemplate.Height = 24
        Me.CompanyDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CompanyDataGridView.Size = New System.Drawing.Size(239, 233)
        Me.CompanyDataGridView.TabIndex = 61
        '
        'CompanyName
        '
        Me.CompanyName.DataPropertyName = "CompanyName"
        Me.CompanyName.HeaderText = "CompanyName"
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Funksjonsnavn"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(281, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mobilnummer"
        '
        'txtFunctionName
        '
        Me.txtFunctionName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFunctionName.Location = New System.Drawing.Point(18, 39)
        Me.txtFunctionName.Name = "txtFunctionName"
        Me.txtFunctionName.Size = New System.Drawing.Size(407, 22)
        Me.txtFunctionName.TabIndex = 5
        '
        'txtCompanyMobileNumber
        '
        Me.txtCompanyMobileNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyMobileNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ButtonCompanyFunctionBindingSource, "PhoneNumber", True))
        Me.txtCompanyMobileNumber.Location = New System.Drawing.Point(284, 114)
        Me.txtCompanyMobileNumber.Name = "txtCompanyMobileNumber"
        Me.txtCompanyMobileNumber.Size = New System.Drawing.Size(141, 22)
        Me.txtCompanyMobileNumber.TabIndex = 6
        Me.txtCompanyMobileNumber.Text = "400 12 345"
        Me.txtCompanyMobileNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonCompanyFunctionBindingSource
        '
        Me.ButtonCompanyFunctionBindingSource.DataSource = GetType(Guestbook.Types.ButtonCompanyFunction)
        '
        'CompanyIdDataGridViewTextBoxColumn
        '
        Me.CompanyIdDataGridViewTextBoxColumn.DataPropertyName = "CompanyId"
        Me.CompanyIdDataGridViewTextBoxColumn.HeaderText = "CompanyId"
        Me.CompanyIdDataGridViewTextBoxColumn.Name = "CompanyIdDataGridViewTextBoxColumn"
        Me.CompanyIdDataGridViewTextBoxColumn.ReadOnly = True
        Me.CompanyIdDataGridViewTextBoxColumn.Visible = False
        '
        'frmCompanyNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 371)
        Me.Controls.Add(Me.txtCompanyMobileNumber)
        Me.Controls.Add(Me.txtFunctionName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.companyGroupBox)
        Me.Controls.Add(Me.btnAvbryt)
        Me.Controls.Add(Me.btnOk)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompanyNumber"
        Me.Text = "Mobilnummer"
        Me.companyGroupBox.ResumeLayout(False)
        CType(Me.CompanyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonCompanyFunctionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnAvbryt As System.Windows.Forms.Button
    Friend WithEvents companyGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CompanyDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFunctionName As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyMobileNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCompanyFunctionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompanyIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
