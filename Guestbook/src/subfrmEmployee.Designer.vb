<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmEmployee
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmEmployee))
        Me.HorizontalSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblManuellDescription = New System.Windows.Forms.Label()
        Me.grpFontSize = New System.Windows.Forms.GroupBox()
        Me.optFontSize4 = New System.Windows.Forms.RadioButton()
        Me.optFontSize3 = New System.Windows.Forms.RadioButton()
        Me.optFontSize2 = New System.Windows.Forms.RadioButton()
        Me.optFontSize1 = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cboCompanySelection = New System.Windows.Forms.ComboBox()
        Me.SearchDataGridView = New System.Windows.Forms.DataGridView()
        Me.cmnuSearching = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuDeleteSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDeleteSearch = New System.Windows.Forms.Button()
        Me.btnRunSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tlpDate = New System.Windows.Forms.TableLayoutPanel()
        Me.dtInAfter = New System.Windows.Forms.DateTimePicker()
        Me.dtInBefore = New System.Windows.Forms.DateTimePicker()
        Me.dtOutAfter = New System.Windows.Forms.DateTimePicker()
        Me.dtOutBefore = New System.Windows.Forms.DateTimePicker()
        Me.lblIn = New System.Windows.Forms.Label()
        Me.lblOut = New System.Windows.Forms.Label()
        Me.lblAfter = New System.Windows.Forms.Label()
        Me.lblBefore = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.btnSaveSearch = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.optDate = New System.Windows.Forms.RadioButton()
        Me.optToday = New System.Windows.Forms.RadioButton()
        Me.optNoDate = New System.Windows.Forms.RadioButton()
        Me.txtFieldText = New System.Windows.Forms.TextBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.cboFieldMode = New System.Windows.Forms.ComboBox()
        Me.cboStateMode = New System.Windows.Forms.ComboBox()
        Me.cboCompanyMode = New System.Windows.Forms.ComboBox()
        Me.cboField = New System.Windows.Forms.ComboBox()
        Me.txtSearchText = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblField = New System.Windows.Forms.Label()
        Me.lblSearchText = New System.Windows.Forms.Label()
        Me.mnuSearch = New System.Windows.Forms.MenuStrip()
        Me.FilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPrintLabel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPrintParking = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPrintBoth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParkingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPrintSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuEksportToClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuExportToExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuImportAD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuCheckIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuCheckOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuPre = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuSetDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuNewCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListDataGridView = New System.Windows.Forms.DataGridView()
        Me.cmnuSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCheckIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheckOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoveToPre = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintLabel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintParking = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintBoth = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExportToClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportToExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportAD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.btnImportAD = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.img = New System.Windows.Forms.ImageList(Me.components)
        Me.imgSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.imgHeaders = New System.Windows.Forms.ImageList(Me.components)
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog()
        Me.HorizontalSplitContainer.Panel1.SuspendLayout()
        Me.HorizontalSplitContainer.Panel2.SuspendLayout()
        Me.HorizontalSplitContainer.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.grpFontSize.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SearchDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuSearching.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tlpDate.SuspendLayout()
        Me.mnuSearch.SuspendLayout()
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuSearch.SuspendLayout()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HorizontalSplitContainer
        '
        resources.ApplyResources(Me.HorizontalSplitContainer, "HorizontalSplitContainer")
        Me.HorizontalSplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.HorizontalSplitContainer.Name = "HorizontalSplitContainer"
        '
        'HorizontalSplitContainer.Panel1
        '
        Me.HorizontalSplitContainer.Panel1.Controls.Add(Me.pnlTop)
        Me.HorizontalSplitContainer.Panel1.Controls.Add(Me.TabControl1)
        Me.HorizontalSplitContainer.Panel1.Controls.Add(Me.mnuSearch)
        '
        'HorizontalSplitContainer.Panel2
        '
        Me.HorizontalSplitContainer.Panel2.Controls.Add(Me.ListDataGridView)
        Me.HorizontalSplitContainer.Panel2.Controls.Add(Me.BottomPanel)
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblManuellDescription)
        Me.pnlTop.Controls.Add(Me.grpFontSize)
        resources.ApplyResources(Me.pnlTop, "pnlTop")
        Me.pnlTop.Name = "pnlTop"
        '
        'lblManuellDescription
        '
        resources.ApplyResources(Me.lblManuellDescription, "lblManuellDescription")
        Me.lblManuellDescription.Name = "lblManuellDescription"
        '
        'grpFontSize
        '
        resources.ApplyResources(Me.grpFontSize, "grpFontSize")
        Me.grpFontSize.BackColor = System.Drawing.Color.Transparent
        Me.grpFontSize.Controls.Add(Me.optFontSize4)
        Me.grpFontSize.Controls.Add(Me.optFontSize3)
        Me.grpFontSize.Controls.Add(Me.optFontSize2)
        Me.grpFontSize.Controls.Add(Me.optFontSize1)
        Me.grpFontSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpFontSize.Name = "grpFontSize"
        Me.grpFontSize.TabStop = False
        '
        'optFontSize4
        '
        Me.optFontSize4.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize4, "optFontSize4")
        Me.optFontSize4.Name = "optFontSize4"
        Me.optFontSize4.UseVisualStyleBackColor = False
        '
        'optFontSize3
        '
        Me.optFontSize3.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize3, "optFontSize3")
        Me.optFontSize3.Name = "optFontSize3"
        Me.optFontSize3.UseVisualStyleBackColor = False
        '
        'optFontSize2
        '
        Me.optFontSize2.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize2, "optFontSize2")
        Me.optFontSize2.Name = "optFontSize2"
        Me.optFontSize2.UseVisualStyleBackColor = False
        '
        'optFontSize1
        '
        Me.optFontSize1.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize1.Checked = True
        Me.optFontSize1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize1, "optFontSize1")
        Me.optFontSize1.Name = "optFontSize1"
        Me.optFontSize1.TabStop = True
        Me.optFontSize1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboCompanySelection)
        Me.TabPage1.Controls.Add(Me.SearchDataGridView)
        Me.TabPage1.Controls.Add(Me.btnDeleteSearch)
        Me.TabPage1.Controls.Add(Me.btnRunSearch)
        Me.TabPage1.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cboCompanySelection
        '
        Me.cboCompanySelection.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompanySelection, "cboCompanySelection")
        Me.cboCompanySelection.Name = "cboCompanySelection"
        '
        'SearchDataGridView
        '
        Me.SearchDataGridView.AllowUserToAddRows = False
        Me.SearchDataGridView.AllowUserToResizeColumns = False
        Me.SearchDataGridView.AllowUserToResizeRows = False
        resources.ApplyResources(Me.SearchDataGridView, "SearchDataGridView")
        Me.SearchDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.SearchDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.SearchDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SearchDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SearchDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.SearchDataGridView.ColumnHeadersVisible = False
        Me.SearchDataGridView.ContextMenuStrip = Me.cmnuSearching
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SearchDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.SearchDataGridView.MultiSelect = False
        Me.SearchDataGridView.Name = "SearchDataGridView"
        Me.SearchDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SearchDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SearchDataGridView.RowHeadersVisible = False
        Me.SearchDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.SearchDataGridView.RowTemplate.Height = 24
        Me.SearchDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'cmnuSearching
        '
        Me.cmnuSearching.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuSearch, Me.tsmnuDeleteSearch})
        Me.cmnuSearching.Name = "cmnuSearching"
        resources.ApplyResources(Me.cmnuSearching, "cmnuSearching")
        '
        'tsmnuSearch
        '
        Me.tsmnuSearch.Name = "tsmnuSearch"
        resources.ApplyResources(Me.tsmnuSearch, "tsmnuSearch")
        '
        'tsmnuDeleteSearch
        '
        Me.tsmnuDeleteSearch.Name = "tsmnuDeleteSearch"
        resources.ApplyResources(Me.tsmnuDeleteSearch, "tsmnuDeleteSearch")
        '
        'btnDeleteSearch
        '
        resources.ApplyResources(Me.btnDeleteSearch, "btnDeleteSearch")
        Me.btnDeleteSearch.Image = My.Resources.Resources.DeleteHS
        Me.btnDeleteSearch.Name = "btnDeleteSearch"
        Me.btnDeleteSearch.UseVisualStyleBackColor = True
        '
        'btnRunSearch
        '
        resources.ApplyResources(Me.btnRunSearch, "btnRunSearch")
        Me.btnRunSearch.Name = "btnRunSearch"
        Me.btnRunSearch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tlpDate)
        Me.TabPage2.Controls.Add(Me.cboCompany)
        Me.TabPage2.Controls.Add(Me.btnSaveSearch)
        Me.TabPage2.Controls.Add(Me.btnSearch)
        Me.TabPage2.Controls.Add(Me.optDate)
        Me.TabPage2.Controls.Add(Me.optToday)
        Me.TabPage2.Controls.Add(Me.optNoDate)
        Me.TabPage2.Controls.Add(Me.txtFieldText)
        Me.TabPage2.Controls.Add(Me.cboState)
        Me.TabPage2.Controls.Add(Me.cboFieldMode)
        Me.TabPage2.Controls.Add(Me.cboStateMode)
        Me.TabPage2.Controls.Add(Me.cboCompanyMode)
        Me.TabPage2.Controls.Add(Me.cboField)
        Me.TabPage2.Controls.Add(Me.txtSearchText)
        Me.TabPage2.Controls.Add(Me.lblStatus)
        Me.TabPage2.Controls.Add(Me.lblCompany)
        Me.TabPage2.Controls.Add(Me.lblField)
        Me.TabPage2.Controls.Add(Me.lblSearchText)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tlpDate
        '
        resources.ApplyResources(Me.tlpDate, "tlpDate")
        Me.tlpDate.Controls.Add(Me.dtInAfter, 1, 1)
        Me.tlpDate.Controls.Add(Me.dtInBefore, 1, 2)
        Me.tlpDate.Controls.Add(Me.dtOutAfter, 2, 1)
        Me.tlpDate.Controls.Add(Me.dtOutBefore, 2, 2)
        Me.tlpDate.Controls.Add(Me.lblIn, 1, 0)
        Me.tlpDate.Controls.Add(Me.lblOut, 2, 0)
        Me.tlpDate.Controls.Add(Me.lblAfter, 0, 1)
        Me.tlpDate.Controls.Add(Me.lblBefore, 0, 2)
        Me.tlpDate.Name = "tlpDate"
        '
        'dtInAfter
        '
        Me.dtInAfter.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtInAfter, "dtInAfter")
        Me.dtInAfter.Name = "dtInAfter"
        Me.dtInAfter.ShowCheckBox = True
        '
        'dtInBefore
        '
        Me.dtInBefore.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtInBefore, "dtInBefore")
        Me.dtInBefore.Name = "dtInBefore"
        Me.dtInBefore.ShowCheckBox = True
        '
        'dtOutAfter
        '
        Me.dtOutAfter.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtOutAfter, "dtOutAfter")
        Me.dtOutAfter.Name = "dtOutAfter"
        Me.dtOutAfter.ShowCheckBox = True
        '
        'dtOutBefore
        '
        Me.dtOutBefore.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtOutBefore, "dtOutBefore")
        Me.dtOutBefore.Name = "dtOutBefore"
        Me.dtOutBefore.ShowCheckBox = True
        '
        'lblIn
        '
        resources.ApplyResources(Me.lblIn, "lblIn")
        Me.lblIn.Name = "lblIn"
        '
        'lblOut
        '
        resources.ApplyResources(Me.lblOut, "lblOut")
        Me.lblOut.Name = "lblOut"
        '
        'lblAfter
        '
        resources.ApplyResources(Me.lblAfter, "lblAfter")
        Me.lblAfter.Name = "lblAfter"
        '
        'lblBefore
        '
        resources.ApplyResources(Me.lblBefore, "lblBefore")
        Me.lblBefore.Name = "lblBefore"
        '
        'cboCompany
        '
        Me.cboCompany.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.Name = "cboCompany"
        '
        'btnSaveSearch
        '
        Me.btnSaveSearch.Image = My.Resources.Resources.saveHS
        resources.ApplyResources(Me.btnSaveSearch, "btnSaveSearch")
        Me.btnSaveSearch.Name = "btnSaveSearch"
        Me.btnSaveSearch.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'optDate
        '
        resources.ApplyResources(Me.optDate, "optDate")
        Me.optDate.Name = "optDate"
        Me.optDate.UseVisualStyleBackColor = True
        '
        'optToday
        '
        resources.ApplyResources(Me.optToday, "optToday")
        Me.optToday.Name = "optToday"
        Me.optToday.UseVisualStyleBackColor = True
        '
        'optNoDate
        '
        resources.ApplyResources(Me.optNoDate, "optNoDate")
        Me.optNoDate.Checked = True
        Me.optNoDate.Name = "optNoDate"
        Me.optNoDate.TabStop = True
        Me.optNoDate.UseVisualStyleBackColor = True
        '
        'txtFieldText
        '
        resources.ApplyResources(Me.txtFieldText, "txtFieldText")
        Me.txtFieldText.Name = "txtFieldText"
        '
        'cboState
        '
        Me.cboState.FormattingEnabled = True
        resources.ApplyResources(Me.cboState, "cboState")
        Me.cboState.Name = "cboState"
        '
        'cboFieldMode
        '
        Me.cboFieldMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboFieldMode, "cboFieldMode")
        Me.cboFieldMode.Name = "cboFieldMode"
        '
        'cboStateMode
        '
        Me.cboStateMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboStateMode, "cboStateMode")
        Me.cboStateMode.Name = "cboStateMode"
        '
        'cboCompanyMode
        '
        Me.cboCompanyMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompanyMode, "cboCompanyMode")
        Me.cboCompanyMode.Name = "cboCompanyMode"
        '
        'cboField
        '
        Me.cboField.FormattingEnabled = True
        Me.cboField.Items.AddRange(New Object() {resources.GetString("cboField.Items"), resources.GetString("cboField.Items1"), resources.GetString("cboField.Items2"), resources.GetString("cboField.Items3"), resources.GetString("cboField.Items4"), resources.GetString("cboField.Items5"), resources.GetString("cboField.Items6"), resources.GetString("cboField.Items7"), resources.GetString("cboField.Items8")})
        resources.ApplyResources(Me.cboField, "cboField")
        Me.cboField.Name = "cboField"
        '
        'txtSearchText
        '
        resources.ApplyResources(Me.txtSearchText, "txtSearchText")
        Me.txtSearchText.Name = "txtSearchText"
        '
        'lblStatus
        '
        resources.ApplyResources(Me.lblStatus, "lblStatus")
        Me.lblStatus.Name = "lblStatus"
        '
        'lblCompany
        '
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        '
        'lblField
        '
        resources.ApplyResources(Me.lblField, "lblField")
        Me.lblField.Name = "lblField"
        '
        'lblSearchText
        '
        resources.ApplyResources(Me.lblSearchText, "lblSearchText")
        Me.lblSearchText.Name = "lblSearchText"
        '
        'mnuSearch
        '
        Me.mnuSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        resources.ApplyResources(Me.mnuSearch, "mnuSearch")
        Me.mnuSearch.MdiWindowListItem = Me.RedigerToolStripMenuItem
        Me.mnuSearch.Name = "mnuSearch"
        '
        'FilToolStripMenuItem
        '
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuNew, Me.tsmnuOpen, Me.ToolStripSeparator9, Me.tsmnuPrintList, Me.tsmnuPrintLabel, Me.tsmnuPrintParking, Me.tsmnuPrintBoth, Me.tsmnuPrintPreview, Me.tsmnuPrintSetup, Me.ToolStripSeparator11, Me.tsmnuEksportToClipboard, Me.tsmnuExportToExcel, Me.tsmnuImport, Me.tsmnuImportAD, Me.ToolStripSeparator12, Me.tsmnuExit})
        Me.FilToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.FilToolStripMenuItem.Name = "FilToolStripMenuItem"
        resources.ApplyResources(Me.FilToolStripMenuItem, "FilToolStripMenuItem")
        '
        'tsmnuNew
        '
        resources.ApplyResources(Me.tsmnuNew, "tsmnuNew")
        Me.tsmnuNew.Name = "tsmnuNew"
        '
        'tsmnuOpen
        '
        resources.ApplyResources(Me.tsmnuOpen, "tsmnuOpen")
        Me.tsmnuOpen.Name = "tsmnuOpen"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'tsmnuPrintList
        '
        Me.tsmnuPrintList.Image = My.Resources.Resources.PrintHS
        Me.tsmnuPrintList.Name = "tsmnuPrintList"
        resources.ApplyResources(Me.tsmnuPrintList, "tsmnuPrintList")
        '
        'tsmnuPrintLabel
        '
        Me.tsmnuPrintLabel.Name = "tsmnuPrintLabel"
        resources.ApplyResources(Me.tsmnuPrintLabel, "tsmnuPrintLabel")
        '
        'tsmnuPrintParking
        '
        Me.tsmnuPrintParking.Name = "tsmnuPrintParking"
        resources.ApplyResources(Me.tsmnuPrintParking, "tsmnuPrintParking")
        '
        'tsmnuPrintBoth
        '
        Me.tsmnuPrintBoth.Name = "tsmnuPrintBoth"
        resources.ApplyResources(Me.tsmnuPrintBoth, "tsmnuPrintBoth")
        '
        'tsmnuPrintPreview
        '
        Me.tsmnuPrintPreview.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.LabelToolStripMenuItem, Me.ParkingToolStripMenuItem})
        resources.ApplyResources(Me.tsmnuPrintPreview, "tsmnuPrintPreview")
        Me.tsmnuPrintPreview.Name = "tsmnuPrintPreview"
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        resources.ApplyResources(Me.ListToolStripMenuItem, "ListToolStripMenuItem")
        '
        'LabelToolStripMenuItem
        '
        Me.LabelToolStripMenuItem.Name = "LabelToolStripMenuItem"
        resources.ApplyResources(Me.LabelToolStripMenuItem, "LabelToolStripMenuItem")
        '
        'ParkingToolStripMenuItem
        '
        Me.ParkingToolStripMenuItem.Name = "ParkingToolStripMenuItem"
        resources.ApplyResources(Me.ParkingToolStripMenuItem, "ParkingToolStripMenuItem")
        '
        'tsmnuPrintSetup
        '
        Me.tsmnuPrintSetup.Name = "tsmnuPrintSetup"
        resources.ApplyResources(Me.tsmnuPrintSetup, "tsmnuPrintSetup")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'tsmnuEksportToClipboard
        '
        Me.tsmnuEksportToClipboard.Name = "tsmnuEksportToClipboard"
        resources.ApplyResources(Me.tsmnuEksportToClipboard, "tsmnuEksportToClipboard")
        '
        'tsmnuExportToExcel
        '
        Me.tsmnuExportToExcel.Name = "tsmnuExportToExcel"
        resources.ApplyResources(Me.tsmnuExportToExcel, "tsmnuExportToExcel")
        '
        'tsmnuImport
        '
        Me.tsmnuImport.Name = "tsmnuImport"
        resources.ApplyResources(Me.tsmnuImport, "tsmnuImport")
        '
        'tsmnuImportAD
        '
        Me.tsmnuImportAD.Name = "tsmnuImportAD"
        resources.ApplyResources(Me.tsmnuImportAD, "tsmnuImportAD")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'tsmnuExit
        '
        Me.tsmnuExit.Name = "tsmnuExit"
        resources.ApplyResources(Me.tsmnuExit, "tsmnuExit")
        '
        'RedigerToolStripMenuItem
        '
        Me.RedigerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuCheckIn, Me.tsmnuCheckOut, Me.tsmnuPre, Me.tsmnuSetDate, Me.ToolStripSeparator10, Me.tsmnuNewCopy, Me.tsmnuDelete, Me.ToolStripSeparator13, Me.tsmnuSelectAll})
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
        '
        'tsmnuCheckIn
        '
        Me.tsmnuCheckIn.Image = My.Resources.Resources.Inne
        Me.tsmnuCheckIn.Name = "tsmnuCheckIn"
        resources.ApplyResources(Me.tsmnuCheckIn, "tsmnuCheckIn")
        '
        'tsmnuCheckOut
        '
        Me.tsmnuCheckOut.Image = My.Resources.Resources.Ute
        Me.tsmnuCheckOut.Name = "tsmnuCheckOut"
        resources.ApplyResources(Me.tsmnuCheckOut, "tsmnuCheckOut")
        '
        'tsmnuPre
        '
        Me.tsmnuPre.Image = My.Resources.Resources.Forhandsregistrert
        resources.ApplyResources(Me.tsmnuPre, "tsmnuPre")
        Me.tsmnuPre.Name = "tsmnuPre"
        '
        'tsmnuSetDate
        '
        Me.tsmnuSetDate.Name = "tsmnuSetDate"
        resources.ApplyResources(Me.tsmnuSetDate, "tsmnuSetDate")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'tsmnuNewCopy
        '
        Me.tsmnuNewCopy.Image = My.Resources.Resources.CopyHS
        Me.tsmnuNewCopy.Name = "tsmnuNewCopy"
        resources.ApplyResources(Me.tsmnuNewCopy, "tsmnuNewCopy")
        '
        'tsmnuDelete
        '
        Me.tsmnuDelete.Image = My.Resources.Resources.DeleteHS
        Me.tsmnuDelete.Name = "tsmnuDelete"
        resources.ApplyResources(Me.tsmnuDelete, "tsmnuDelete")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'tsmnuSelectAll
        '
        Me.tsmnuSelectAll.Name = "tsmnuSelectAll"
        resources.ApplyResources(Me.tsmnuSelectAll, "tsmnuSelectAll")
        '
        'ListDataGridView
        '
        Me.ListDataGridView.AllowUserToAddRows = False
        Me.ListDataGridView.AllowUserToDeleteRows = False
        Me.ListDataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.ListDataGridView, "ListDataGridView")
        Me.ListDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ListDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.ListDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.ListDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.ListDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ListDataGridView.ContextMenuStrip = Me.cmnuSearch
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.DefaultCellStyle = DataGridViewCellStyle6
        Me.ListDataGridView.EnableHeadersVisualStyles = False
        Me.ListDataGridView.Name = "ListDataGridView"
        Me.ListDataGridView.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(62, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ListDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.ListDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.ListDataGridView.RowTemplate.Height = 24
        Me.ListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'cmnuSearch
        '
        Me.cmnuSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCheckIn, Me.mnuCheckOut, Me.mnuMoveToPre, Me.mnuSetDateTime, Me.ToolStripSeparator1, Me.mnuNew, Me.mnuEdit, Me.mnuNewCopy, Me.mnuDelete, Me.ToolStripSeparator3, Me.mnuPrintList, Me.mnuPrintLabel, Me.mnuPrintParking, Me.mnuPrintBoth, Me.ToolStripSeparator2, Me.mnuExportToClipboard, Me.mnuExportToExcel, Me.mnuImport, Me.mnuImportAD, Me.ToolStripSeparator4, Me.mnuSelectAll})
        Me.cmnuSearch.Name = "cmnuSearch"
        resources.ApplyResources(Me.cmnuSearch, "cmnuSearch")
        '
        'mnuCheckIn
        '
        Me.mnuCheckIn.Image = My.Resources.Resources.Inne
        resources.ApplyResources(Me.mnuCheckIn, "mnuCheckIn")
        Me.mnuCheckIn.Name = "mnuCheckIn"
        '
        'mnuCheckOut
        '
        Me.mnuCheckOut.Image = My.Resources.Resources.Ute
        resources.ApplyResources(Me.mnuCheckOut, "mnuCheckOut")
        Me.mnuCheckOut.Name = "mnuCheckOut"
        '
        'mnuMoveToPre
        '
        Me.mnuMoveToPre.Image = My.Resources.Resources.Forhandsregistrert
        resources.ApplyResources(Me.mnuMoveToPre, "mnuMoveToPre")
        Me.mnuMoveToPre.Name = "mnuMoveToPre"
        '
        'mnuSetDateTime
        '
        Me.mnuSetDateTime.Name = "mnuSetDateTime"
        resources.ApplyResources(Me.mnuSetDateTime, "mnuSetDateTime")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'mnuNew
        '
        Me.mnuNew.Image = My.Resources.Resources.NewDocumentHS
        Me.mnuNew.Name = "mnuNew"
        resources.ApplyResources(Me.mnuNew, "mnuNew")
        '
        'mnuEdit
        '
        Me.mnuEdit.Image = My.Resources.Resources.openfolderHS
        Me.mnuEdit.Name = "mnuEdit"
        resources.ApplyResources(Me.mnuEdit, "mnuEdit")
        '
        'mnuNewCopy
        '
        Me.mnuNewCopy.Image = My.Resources.Resources.CopyHS
        Me.mnuNewCopy.Name = "mnuNewCopy"
        resources.ApplyResources(Me.mnuNewCopy, "mnuNewCopy")
        '
        'mnuDelete
        '
        Me.mnuDelete.Image = My.Resources.Resources.DeleteHS
        Me.mnuDelete.Name = "mnuDelete"
        resources.ApplyResources(Me.mnuDelete, "mnuDelete")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'mnuPrintList
        '
        Me.mnuPrintList.Image = My.Resources.Resources.PrintHS
        Me.mnuPrintList.Name = "mnuPrintList"
        resources.ApplyResources(Me.mnuPrintList, "mnuPrintList")
        '
        'mnuPrintLabel
        '
        Me.mnuPrintLabel.Name = "mnuPrintLabel"
        resources.ApplyResources(Me.mnuPrintLabel, "mnuPrintLabel")
        '
        'mnuPrintParking
        '
        Me.mnuPrintParking.Name = "mnuPrintParking"
        resources.ApplyResources(Me.mnuPrintParking, "mnuPrintParking")
        '
        'mnuPrintBoth
        '
        Me.mnuPrintBoth.Name = "mnuPrintBoth"
        resources.ApplyResources(Me.mnuPrintBoth, "mnuPrintBoth")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'mnuExportToClipboard
        '
        Me.mnuExportToClipboard.Name = "mnuExportToClipboard"
        resources.ApplyResources(Me.mnuExportToClipboard, "mnuExportToClipboard")
        '
        'mnuExportToExcel
        '
        Me.mnuExportToExcel.Name = "mnuExportToExcel"
        resources.ApplyResources(Me.mnuExportToExcel, "mnuExportToExcel")
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        resources.ApplyResources(Me.mnuImport, "mnuImport")
        '
        'mnuImportAD
        '
        Me.mnuImportAD.Name = "mnuImportAD"
        resources.ApplyResources(Me.mnuImportAD, "mnuImportAD")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        resources.ApplyResources(Me.mnuSelectAll, "mnuSelectAll")
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.btnImportAD)
        Me.BottomPanel.Controls.Add(Me.btnDelete)
        Me.BottomPanel.Controls.Add(Me.btnEdit)
        Me.BottomPanel.Controls.Add(Me.lblCount)
        Me.BottomPanel.Controls.Add(Me.btnImport)
        Me.BottomPanel.Controls.Add(Me.btnNew)
        resources.ApplyResources(Me.BottomPanel, "BottomPanel")
        Me.BottomPanel.Name = "BottomPanel"
        '
        'btnImportAD
        '
        resources.ApplyResources(Me.btnImportAD, "btnImportAD")
        Me.btnImportAD.Name = "btnImportAD"
        Me.btnImportAD.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        resources.ApplyResources(Me.btnEdit, "btnEdit")
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        resources.ApplyResources(Me.lblCount, "lblCount")
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCount.Name = "lblCount"
        '
        'btnImport
        '
        resources.ApplyResources(Me.btnImport, "btnImport")
        Me.btnImport.Name = "btnImport"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        resources.ApplyResources(Me.btnNew, "btnNew")
        Me.btnNew.Name = "btnNew"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'img
        '
        Me.img.ImageStream = CType(resources.GetObject("img.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img.TransparentColor = System.Drawing.Color.Transparent
        Me.img.Images.SetKeyName(0, "arrow_yellow_transparent.gif")
        Me.img.Images.SetKeyName(1, "arrow_blue_transparent.gif")
        Me.img.Images.SetKeyName(2, "arrow_gray_transparent.gif")
        '
        'imgSearch
        '
        Me.imgSearch.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgSearch, "imgSearch")
        Me.imgSearch.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgHeaders
        '
        Me.imgHeaders.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.imgHeaders, "imgHeaders")
        Me.imgHeaders.TransparentColor = System.Drawing.Color.Transparent
        '
        'sfdExcel
        '
        Me.sfdExcel.DefaultExt = "xlsx"
        resources.ApplyResources(Me.sfdExcel, "sfdExcel")
        '
        'subfrmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.HorizontalSplitContainer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "subfrmEmployee"
        Me.HorizontalSplitContainer.Panel1.ResumeLayout(False)
        Me.HorizontalSplitContainer.Panel1.PerformLayout()
        Me.HorizontalSplitContainer.Panel2.ResumeLayout(False)
        Me.HorizontalSplitContainer.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.grpFontSize.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.SearchDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuSearching.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.tlpDate.ResumeLayout(False)
        Me.tlpDate.PerformLayout()
        Me.mnuSearch.ResumeLayout(False)
        Me.mnuSearch.PerformLayout()
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuSearch.ResumeLayout(False)
        Me.BottomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents img As System.Windows.Forms.ImageList
	Friend WithEvents imgSearch As System.Windows.Forms.ImageList
	Friend WithEvents imgHeaders As System.Windows.Forms.ImageList
    Friend WithEvents HorizontalSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cboCompanyMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboField As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchText As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblField As System.Windows.Forms.Label
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents cboStateMode As System.Windows.Forms.ComboBox
    Friend WithEvents optNoDate As System.Windows.Forms.RadioButton
    Friend WithEvents txtFieldText As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents cboFieldMode As System.Windows.Forms.ComboBox
    Friend WithEvents optDate As System.Windows.Forms.RadioButton
    Friend WithEvents optToday As System.Windows.Forms.RadioButton
    Friend WithEvents btnSaveSearch As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dtInBefore As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInAfter As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnRunSearch As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteSearch As System.Windows.Forms.Button
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents cmnuSearch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuStrip
    Friend WithEvents FilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedigerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoveToPre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetDateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintLabel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintParking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintBoth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExportToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportToExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuPrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPrintLabel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPrintParking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPrintBoth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuEksportToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuExportToExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuCheckIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuCheckOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuSetDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuNewCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuSelectAll As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
	Public WithEvents grpFontSize As System.Windows.Forms.GroupBox
	Public WithEvents optFontSize4 As System.Windows.Forms.RadioButton
	Public WithEvents optFontSize3 As System.Windows.Forms.RadioButton
	Public WithEvents optFontSize2 As System.Windows.Forms.RadioButton
	Public WithEvents optFontSize1 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblManuellDescription As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents SearchDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cmnuSearching As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuDeleteSearch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents tlpDate As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtOutAfter As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOutBefore As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents lblOut As System.Windows.Forms.Label
    Friend WithEvents lblAfter As System.Windows.Forms.Label
    Friend WithEvents lblBefore As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents ListDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cboCompanySelection As System.Windows.Forms.ComboBox
	Friend WithEvents btnImportAD As System.Windows.Forms.Button
	Friend WithEvents tsmnuImportAD As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuImportAD As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents LabelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ParkingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
