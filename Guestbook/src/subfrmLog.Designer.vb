Partial Class subfrmLog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmLog))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.HorizontalSplitContainer = New System.Windows.Forms.SplitContainer
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblManuellDescription = New System.Windows.Forms.Label
        Me.grpFontSize = New System.Windows.Forms.GroupBox
        Me.optFontSize4 = New System.Windows.Forms.RadioButton
        Me.optFontSize3 = New System.Windows.Forms.RadioButton
        Me.optFontSize2 = New System.Windows.Forms.RadioButton
        Me.optFontSize1 = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SearchDataGridView = New System.Windows.Forms.DataGridView
        Me.SearchId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SearchName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmnuSearching = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmnuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuDeleteSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnDeleteSearch = New System.Windows.Forms.Button
        Me.btnRunSearch = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cboArrangement = New System.Windows.Forms.ComboBox
        Me.cboArrangementMode = New System.Windows.Forms.ComboBox
        Me.lblArrangement = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.cboGroupMode = New System.Windows.Forms.ComboBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.tlpDate = New System.Windows.Forms.TableLayoutPanel
        Me.dtInAfter = New System.Windows.Forms.DateTimePicker
        Me.dtInBefore = New System.Windows.Forms.DateTimePicker
        Me.dtOutAfter = New System.Windows.Forms.DateTimePicker
        Me.dtOutBefore = New System.Windows.Forms.DateTimePicker
        Me.lblIn = New System.Windows.Forms.Label
        Me.lblOut = New System.Windows.Forms.Label
        Me.lblAfter = New System.Windows.Forms.Label
        Me.lblBefore = New System.Windows.Forms.Label
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.btnSaveSearch = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.optDate = New System.Windows.Forms.RadioButton
        Me.optToday = New System.Windows.Forms.RadioButton
        Me.optNoDate = New System.Windows.Forms.RadioButton
        Me.txtFieldText = New System.Windows.Forms.TextBox
        Me.cboState = New System.Windows.Forms.ComboBox
        Me.cboFieldMode = New System.Windows.Forms.ComboBox
        Me.cboStateMode = New System.Windows.Forms.ComboBox
        Me.cboCompanyMode = New System.Windows.Forms.ComboBox
        Me.cboField = New System.Windows.Forms.ComboBox
        Me.txtSearchText = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblField = New System.Windows.Forms.Label
        Me.lblSearchText = New System.Windows.Forms.Label
        Me.mnuSearch = New System.Windows.Forms.MenuStrip
        Me.FilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmnuPrintList = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPrintLabel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPrintParking = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPrintBoth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EtikettToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParkeringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPrintSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGuestnet = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAddUserAndPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmnuEksportToClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuExportToExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.RedigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuCheckIn = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuCheckOut = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuPre = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuMerge = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuSetDate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmnuNewCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ListDataGridView = New System.Windows.Forms.DataGridView
        Me.cmnuSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCheckIn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCheckOut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMoveToPre = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMerge = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetDateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintLabel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintParking = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintBoth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EtikettToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ParkeringsbevisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmGuestNet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddUserAndPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintGuest = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreviewGuest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExportToClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExportToExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.BottomPanel = New System.Windows.Forms.Panel
        Me.lblCount = New System.Windows.Forms.Label
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnCheckIn = New System.Windows.Forms.Button
        Me.img = New System.Windows.Forms.ImageList(Me.components)
        Me.sfdExcel = New System.Windows.Forms.SaveFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.NDAImg = New System.Windows.Forms.ImageList(Me.components)
        Me.HorizontalSplitContainer.Panel1.SuspendLayout()
        Me.HorizontalSplitContainer.Panel2.SuspendLayout()
        Me.HorizontalSplitContainer.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.grpFontSize.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SearchDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuSearching.SuspendLayout()
        CType(Me.SearchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.HelpProvider1.SetShowHelp(Me.HorizontalSplitContainer.Panel1, CType(resources.GetObject("HorizontalSplitContainer.Panel1.ShowHelp"), Boolean))
        '
        'HorizontalSplitContainer.Panel2
        '
        Me.HorizontalSplitContainer.Panel2.Controls.Add(Me.ListDataGridView)
        Me.HorizontalSplitContainer.Panel2.Controls.Add(Me.BottomPanel)
        Me.HelpProvider1.SetShowHelp(Me.HorizontalSplitContainer.Panel2, CType(resources.GetObject("HorizontalSplitContainer.Panel2.ShowHelp"), Boolean))
        Me.HelpProvider1.SetShowHelp(Me.HorizontalSplitContainer, CType(resources.GetObject("HorizontalSplitContainer.ShowHelp"), Boolean))
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblManuellDescription)
        Me.pnlTop.Controls.Add(Me.grpFontSize)
        resources.ApplyResources(Me.pnlTop, "pnlTop")
        Me.pnlTop.Name = "pnlTop"
        Me.HelpProvider1.SetShowHelp(Me.pnlTop, CType(resources.GetObject("pnlTop.ShowHelp"), Boolean))
        '
        'lblManuellDescription
        '
        resources.ApplyResources(Me.lblManuellDescription, "lblManuellDescription")
        Me.lblManuellDescription.Name = "lblManuellDescription"
        Me.HelpProvider1.SetShowHelp(Me.lblManuellDescription, CType(resources.GetObject("lblManuellDescription.ShowHelp"), Boolean))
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
        Me.HelpProvider1.SetShowHelp(Me.grpFontSize, CType(resources.GetObject("grpFontSize.ShowHelp"), Boolean))
        Me.grpFontSize.TabStop = False
        '
        'optFontSize4
        '
        Me.optFontSize4.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize4.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize4, "optFontSize4")
        Me.optFontSize4.Name = "optFontSize4"
        Me.HelpProvider1.SetShowHelp(Me.optFontSize4, CType(resources.GetObject("optFontSize4.ShowHelp"), Boolean))
        Me.optFontSize4.UseVisualStyleBackColor = False
        '
        'optFontSize3
        '
        Me.optFontSize3.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize3, "optFontSize3")
        Me.optFontSize3.Name = "optFontSize3"
        Me.HelpProvider1.SetShowHelp(Me.optFontSize3, CType(resources.GetObject("optFontSize3.ShowHelp"), Boolean))
        Me.optFontSize3.UseVisualStyleBackColor = False
        '
        'optFontSize2
        '
        Me.optFontSize2.BackColor = System.Drawing.Color.Transparent
        Me.optFontSize2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFontSize2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.optFontSize2, "optFontSize2")
        Me.optFontSize2.Name = "optFontSize2"
        Me.HelpProvider1.SetShowHelp(Me.optFontSize2, CType(resources.GetObject("optFontSize2.ShowHelp"), Boolean))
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
        Me.HelpProvider1.SetShowHelp(Me.optFontSize1, CType(resources.GetObject("optFontSize1.ShowHelp"), Boolean))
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
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, CType(resources.GetObject("TabControl1.ShowHelp"), Boolean))
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SearchDataGridView)
        Me.TabPage1.Controls.Add(Me.btnDeleteSearch)
        Me.TabPage1.Controls.Add(Me.btnRunSearch)
        Me.TabPage1.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.HelpProvider1.SetShowHelp(Me.TabPage1, CType(resources.GetObject("TabPage1.ShowHelp"), Boolean))
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SearchDataGridView
        '
        Me.SearchDataGridView.AllowUserToAddRows = False
        Me.SearchDataGridView.AllowUserToResizeColumns = False
        Me.SearchDataGridView.AllowUserToResizeRows = False
        resources.ApplyResources(Me.SearchDataGridView, "SearchDataGridView")
        Me.SearchDataGridView.AutoGenerateColumns = False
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
        Me.SearchDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SearchId, Me.SearchName})
        Me.SearchDataGridView.ContextMenuStrip = Me.cmnuSearching
        Me.SearchDataGridView.DataSource = Me.SearchBindingSource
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
        Me.SearchDataGridView.ReadOnly = True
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
        Me.HelpProvider1.SetShowHelp(Me.SearchDataGridView, CType(resources.GetObject("SearchDataGridView.ShowHelp"), Boolean))
        '
        'SearchId
        '
        Me.SearchId.DataPropertyName = "Id"
        resources.ApplyResources(Me.SearchId, "SearchId")
        Me.SearchId.Name = "SearchId"
        Me.SearchId.ReadOnly = True
        Me.SearchId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'SearchName
        '
        Me.SearchName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SearchName.DataPropertyName = "Name"
        resources.ApplyResources(Me.SearchName, "SearchName")
        Me.SearchName.Name = "SearchName"
        Me.SearchName.ReadOnly = True
        '
        'cmnuSearching
        '
        Me.cmnuSearching.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuSearch, Me.tsmnuDeleteSearch})
        Me.cmnuSearching.Name = "cmnuSearching"
        Me.HelpProvider1.SetShowHelp(Me.cmnuSearching, CType(resources.GetObject("cmnuSearching.ShowHelp"), Boolean))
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
        'SearchBindingSource
        '
        Me.SearchBindingSource.DataSource = GetType(Guestbook.Types.Search)
        '
        'btnDeleteSearch
        '
        resources.ApplyResources(Me.btnDeleteSearch, "btnDeleteSearch")
        Me.btnDeleteSearch.Image = My.Resources.Resources.DeleteHS
        Me.btnDeleteSearch.Name = "btnDeleteSearch"
        Me.HelpProvider1.SetShowHelp(Me.btnDeleteSearch, CType(resources.GetObject("btnDeleteSearch.ShowHelp"), Boolean))
        Me.btnDeleteSearch.UseVisualStyleBackColor = True
        '
        'btnRunSearch
        '
        resources.ApplyResources(Me.btnRunSearch, "btnRunSearch")
        Me.btnRunSearch.Name = "btnRunSearch"
        Me.HelpProvider1.SetShowHelp(Me.btnRunSearch, CType(resources.GetObject("btnRunSearch.ShowHelp"), Boolean))
        Me.btnRunSearch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboArrangement)
        Me.TabPage2.Controls.Add(Me.cboArrangementMode)
        Me.TabPage2.Controls.Add(Me.lblArrangement)
        Me.TabPage2.Controls.Add(Me.cboGroup)
        Me.TabPage2.Controls.Add(Me.cboGroupMode)
        Me.TabPage2.Controls.Add(Me.lblGroup)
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
        Me.HelpProvider1.SetShowHelp(Me.TabPage2, CType(resources.GetObject("TabPage2.ShowHelp"), Boolean))
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cboArrangement
        '
        resources.ApplyResources(Me.cboArrangement, "cboArrangement")
        Me.cboArrangement.FormattingEnabled = True
        Me.cboArrangement.Name = "cboArrangement"
        Me.HelpProvider1.SetShowHelp(Me.cboArrangement, CType(resources.GetObject("cboArrangement.ShowHelp"), Boolean))
        '
        'cboArrangementMode
        '
        resources.ApplyResources(Me.cboArrangementMode, "cboArrangementMode")
        Me.cboArrangementMode.FormattingEnabled = True
        Me.cboArrangementMode.Name = "cboArrangementMode"
        Me.HelpProvider1.SetShowHelp(Me.cboArrangementMode, CType(resources.GetObject("cboArrangementMode.ShowHelp"), Boolean))
        '
        'lblArrangement
        '
        resources.ApplyResources(Me.lblArrangement, "lblArrangement")
        Me.lblArrangement.Name = "lblArrangement"
        Me.HelpProvider1.SetShowHelp(Me.lblArrangement, CType(resources.GetObject("lblArrangement.ShowHelp"), Boolean))
        '
        'cboGroup
        '
        Me.cboGroup.FormattingEnabled = True
        resources.ApplyResources(Me.cboGroup, "cboGroup")
        Me.cboGroup.Name = "cboGroup"
        Me.HelpProvider1.SetShowHelp(Me.cboGroup, CType(resources.GetObject("cboGroup.ShowHelp"), Boolean))
        '
        'cboGroupMode
        '
        Me.cboGroupMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboGroupMode, "cboGroupMode")
        Me.cboGroupMode.Name = "cboGroupMode"
        Me.HelpProvider1.SetShowHelp(Me.cboGroupMode, CType(resources.GetObject("cboGroupMode.ShowHelp"), Boolean))
        '
        'lblGroup
        '
        resources.ApplyResources(Me.lblGroup, "lblGroup")
        Me.lblGroup.Name = "lblGroup"
        Me.HelpProvider1.SetShowHelp(Me.lblGroup, CType(resources.GetObject("lblGroup.ShowHelp"), Boolean))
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
        Me.HelpProvider1.SetShowHelp(Me.tlpDate, CType(resources.GetObject("tlpDate.ShowHelp"), Boolean))
        '
        'dtInAfter
        '
        Me.dtInAfter.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtInAfter, "dtInAfter")
        Me.dtInAfter.Name = "dtInAfter"
        Me.dtInAfter.ShowCheckBox = True
        Me.HelpProvider1.SetShowHelp(Me.dtInAfter, CType(resources.GetObject("dtInAfter.ShowHelp"), Boolean))
        '
        'dtInBefore
        '
        Me.dtInBefore.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtInBefore, "dtInBefore")
        Me.dtInBefore.Name = "dtInBefore"
        Me.dtInBefore.ShowCheckBox = True
        Me.HelpProvider1.SetShowHelp(Me.dtInBefore, CType(resources.GetObject("dtInBefore.ShowHelp"), Boolean))
        '
        'dtOutAfter
        '
        Me.dtOutAfter.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtOutAfter, "dtOutAfter")
        Me.dtOutAfter.Name = "dtOutAfter"
        Me.dtOutAfter.ShowCheckBox = True
        Me.HelpProvider1.SetShowHelp(Me.dtOutAfter, CType(resources.GetObject("dtOutAfter.ShowHelp"), Boolean))
        '
        'dtOutBefore
        '
        Me.dtOutBefore.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtOutBefore, "dtOutBefore")
        Me.dtOutBefore.Name = "dtOutBefore"
        Me.dtOutBefore.ShowCheckBox = True
        Me.HelpProvider1.SetShowHelp(Me.dtOutBefore, CType(resources.GetObject("dtOutBefore.ShowHelp"), Boolean))
        '
        'lblIn
        '
        resources.ApplyResources(Me.lblIn, "lblIn")
        Me.lblIn.Name = "lblIn"
        Me.HelpProvider1.SetShowHelp(Me.lblIn, CType(resources.GetObject("lblIn.ShowHelp"), Boolean))
        '
        'lblOut
        '
        resources.ApplyResources(Me.lblOut, "lblOut")
        Me.lblOut.Name = "lblOut"
        Me.HelpProvider1.SetShowHelp(Me.lblOut, CType(resources.GetObject("lblOut.ShowHelp"), Boolean))
        '
        'lblAfter
        '
        resources.ApplyResources(Me.lblAfter, "lblAfter")
        Me.lblAfter.Name = "lblAfter"
        Me.HelpProvider1.SetShowHelp(Me.lblAfter, CType(resources.GetObject("lblAfter.ShowHelp"), Boolean))
        '
        'lblBefore
        '
        resources.ApplyResources(Me.lblBefore, "lblBefore")
        Me.lblBefore.Name = "lblBefore"
        Me.HelpProvider1.SetShowHelp(Me.lblBefore, CType(resources.GetObject("lblBefore.ShowHelp"), Boolean))
        '
        'cboCompany
        '
        Me.cboCompany.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.Name = "cboCompany"
        Me.HelpProvider1.SetShowHelp(Me.cboCompany, CType(resources.GetObject("cboCompany.ShowHelp"), Boolean))
        '
        'btnSaveSearch
        '
        Me.btnSaveSearch.Image = My.Resources.Resources.saveHS
        resources.ApplyResources(Me.btnSaveSearch, "btnSaveSearch")
        Me.btnSaveSearch.Name = "btnSaveSearch"
        Me.HelpProvider1.SetShowHelp(Me.btnSaveSearch, CType(resources.GetObject("btnSaveSearch.ShowHelp"), Boolean))
        Me.btnSaveSearch.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Name = "btnSearch"
        Me.HelpProvider1.SetShowHelp(Me.btnSearch, CType(resources.GetObject("btnSearch.ShowHelp"), Boolean))
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'optDate
        '
        resources.ApplyResources(Me.optDate, "optDate")
        Me.optDate.Name = "optDate"
        Me.HelpProvider1.SetShowHelp(Me.optDate, CType(resources.GetObject("optDate.ShowHelp"), Boolean))
        Me.optDate.UseVisualStyleBackColor = True
        '
        'optToday
        '
        resources.ApplyResources(Me.optToday, "optToday")
        Me.optToday.Name = "optToday"
        Me.HelpProvider1.SetShowHelp(Me.optToday, CType(resources.GetObject("optToday.ShowHelp"), Boolean))
        Me.optToday.UseVisualStyleBackColor = True
        '
        'optNoDate
        '
        resources.ApplyResources(Me.optNoDate, "optNoDate")
        Me.optNoDate.Checked = True
        Me.optNoDate.Name = "optNoDate"
        Me.HelpProvider1.SetShowHelp(Me.optNoDate, CType(resources.GetObject("optNoDate.ShowHelp"), Boolean))
        Me.optNoDate.TabStop = True
        Me.optNoDate.UseVisualStyleBackColor = True
        '
        'txtFieldText
        '
        resources.ApplyResources(Me.txtFieldText, "txtFieldText")
        Me.txtFieldText.Name = "txtFieldText"
        Me.HelpProvider1.SetShowHelp(Me.txtFieldText, CType(resources.GetObject("txtFieldText.ShowHelp"), Boolean))
        '
        'cboState
        '
        Me.cboState.FormattingEnabled = True
        resources.ApplyResources(Me.cboState, "cboState")
        Me.cboState.Name = "cboState"
        Me.HelpProvider1.SetShowHelp(Me.cboState, CType(resources.GetObject("cboState.ShowHelp"), Boolean))
        '
        'cboFieldMode
        '
        Me.cboFieldMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboFieldMode, "cboFieldMode")
        Me.cboFieldMode.Name = "cboFieldMode"
        Me.HelpProvider1.SetShowHelp(Me.cboFieldMode, CType(resources.GetObject("cboFieldMode.ShowHelp"), Boolean))
        '
        'cboStateMode
        '
        Me.cboStateMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboStateMode, "cboStateMode")
        Me.cboStateMode.Name = "cboStateMode"
        Me.HelpProvider1.SetShowHelp(Me.cboStateMode, CType(resources.GetObject("cboStateMode.ShowHelp"), Boolean))
        '
        'cboCompanyMode
        '
        Me.cboCompanyMode.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompanyMode, "cboCompanyMode")
        Me.cboCompanyMode.Name = "cboCompanyMode"
        Me.HelpProvider1.SetShowHelp(Me.cboCompanyMode, CType(resources.GetObject("cboCompanyMode.ShowHelp"), Boolean))
        '
        'cboField
        '
        Me.cboField.FormattingEnabled = True
        resources.ApplyResources(Me.cboField, "cboField")
        Me.cboField.Name = "cboField"
        Me.HelpProvider1.SetShowHelp(Me.cboField, CType(resources.GetObject("cboField.ShowHelp"), Boolean))
        '
        'txtSearchText
        '
        resources.ApplyResources(Me.txtSearchText, "txtSearchText")
        Me.txtSearchText.Name = "txtSearchText"
        Me.HelpProvider1.SetShowHelp(Me.txtSearchText, CType(resources.GetObject("txtSearchText.ShowHelp"), Boolean))
        '
        'lblStatus
        '
        resources.ApplyResources(Me.lblStatus, "lblStatus")
        Me.lblStatus.Name = "lblStatus"
        Me.HelpProvider1.SetShowHelp(Me.lblStatus, CType(resources.GetObject("lblStatus.ShowHelp"), Boolean))
        '
        'lblCompany
        '
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        Me.HelpProvider1.SetShowHelp(Me.lblCompany, CType(resources.GetObject("lblCompany.ShowHelp"), Boolean))
        '
        'lblField
        '
        resources.ApplyResources(Me.lblField, "lblField")
        Me.lblField.Name = "lblField"
        Me.HelpProvider1.SetShowHelp(Me.lblField, CType(resources.GetObject("lblField.ShowHelp"), Boolean))
        '
        'lblSearchText
        '
        resources.ApplyResources(Me.lblSearchText, "lblSearchText")
        Me.lblSearchText.Name = "lblSearchText"
        Me.HelpProvider1.SetShowHelp(Me.lblSearchText, CType(resources.GetObject("lblSearchText.ShowHelp"), Boolean))
        '
        'mnuSearch
        '
        Me.mnuSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        resources.ApplyResources(Me.mnuSearch, "mnuSearch")
        Me.mnuSearch.MdiWindowListItem = Me.RedigerToolStripMenuItem
        Me.mnuSearch.Name = "mnuSearch"
        Me.HelpProvider1.SetShowHelp(Me.mnuSearch, CType(resources.GetObject("mnuSearch.ShowHelp"), Boolean))
        '
        'FilToolStripMenuItem
        '
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuNew, Me.tsmnuOpen, Me.ToolStripSeparator9, Me.tsmnuPrintList, Me.tsmnuPrintLabel, Me.tsmnuPrintParking, Me.tsmnuPrintBoth, Me.tsmnuPrintPreview, Me.tsmnuPrintSetup, Me.ToolStripSeparator6, Me.mnuGuestnet, Me.ToolStripSeparator11, Me.tsmnuEksportToClipboard, Me.tsmnuExportToExcel, Me.tsmnuImport, Me.ToolStripSeparator12, Me.tsmnuExit})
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
        Me.tsmnuPrintPreview.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeToolStripMenuItem, Me.EtikettToolStripMenuItem, Me.ParkeringToolStripMenuItem})
        resources.ApplyResources(Me.tsmnuPrintPreview, "tsmnuPrintPreview")
        Me.tsmnuPrintPreview.Name = "tsmnuPrintPreview"
        '
        'ListeToolStripMenuItem
        '
        Me.ListeToolStripMenuItem.Name = "ListeToolStripMenuItem"
        resources.ApplyResources(Me.ListeToolStripMenuItem, "ListeToolStripMenuItem")
        '
        'EtikettToolStripMenuItem
        '
        Me.EtikettToolStripMenuItem.Name = "EtikettToolStripMenuItem"
        resources.ApplyResources(Me.EtikettToolStripMenuItem, "EtikettToolStripMenuItem")
        '
        'ParkeringToolStripMenuItem
        '
        Me.ParkeringToolStripMenuItem.Name = "ParkeringToolStripMenuItem"
        resources.ApplyResources(Me.ParkeringToolStripMenuItem, "ParkeringToolStripMenuItem")
        '
        'tsmnuPrintSetup
        '
        Me.tsmnuPrintSetup.Name = "tsmnuPrintSetup"
        resources.ApplyResources(Me.tsmnuPrintSetup, "tsmnuPrintSetup")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'mnuGuestnet
        '
        Me.mnuGuestnet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAddUserAndPrint, Me.tsmPrint, Me.tsmPrintPreview})
        Me.mnuGuestnet.Name = "mnuGuestnet"
        resources.ApplyResources(Me.mnuGuestnet, "mnuGuestnet")
        '
        'tsmAddUserAndPrint
        '
        Me.tsmAddUserAndPrint.Name = "tsmAddUserAndPrint"
        resources.ApplyResources(Me.tsmAddUserAndPrint, "tsmAddUserAndPrint")
        '
        'tsmPrint
        '
        Me.tsmPrint.Name = "tsmPrint"
        resources.ApplyResources(Me.tsmPrint, "tsmPrint")
        '
        'tsmPrintPreview
        '
        Me.tsmPrintPreview.Name = "tsmPrintPreview"
        resources.ApplyResources(Me.tsmPrintPreview, "tsmPrintPreview")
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
        Me.RedigerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuCheckIn, Me.tsmnuCheckOut, Me.tsmnuPre, Me.tsmnuMerge, Me.tsmnuSetDate, Me.ToolStripSeparator10, Me.tsmnuNewCopy, Me.tsmnuDelete, Me.ToolStripSeparator13, Me.tsmnuSelectAll})
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
        '
        'tsmnuCheckIn
        '
        resources.ApplyResources(Me.tsmnuCheckIn, "tsmnuCheckIn")
        Me.tsmnuCheckIn.Name = "tsmnuCheckIn"
        '
        'tsmnuCheckOut
        '
        resources.ApplyResources(Me.tsmnuCheckOut, "tsmnuCheckOut")
        Me.tsmnuCheckOut.Name = "tsmnuCheckOut"
        '
        'tsmnuPre
        '
        resources.ApplyResources(Me.tsmnuPre, "tsmnuPre")
        Me.tsmnuPre.Name = "tsmnuPre"
        '
        'tsmnuMerge
        '
        resources.ApplyResources(Me.tsmnuMerge, "tsmnuMerge")
        Me.tsmnuMerge.Name = "tsmnuMerge"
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
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.ListDataGridView, "ListDataGridView")
        Me.ListDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ListDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.ListDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.ListDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ListDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ListDataGridView.ContextMenuStrip = Me.cmnuSearch
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.DefaultCellStyle = DataGridViewCellStyle7
        Me.ListDataGridView.EnableHeadersVisualStyles = False
        Me.ListDataGridView.Name = "ListDataGridView"
        Me.ListDataGridView.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(62, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ListDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.ListDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.ListDataGridView.RowTemplate.Height = 24
        Me.ListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HelpProvider1.SetShowHelp(Me.ListDataGridView, CType(resources.GetObject("ListDataGridView.ShowHelp"), Boolean))
        '
        'cmnuSearch
        '
        Me.cmnuSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCheckIn, Me.mnuCheckOut, Me.mnuMoveToPre, Me.mnuMerge, Me.mnuSetDateTime, Me.ToolStripSeparator1, Me.mnuNew, Me.mnuEdit, Me.mnuNewCopy, Me.mnuDelete, Me.ToolStripSeparator3, Me.mnuPrintList, Me.mnuPrintLabel, Me.mnuPrintParking, Me.mnuPrintBoth, Me.tsmPreview, Me.ToolStripSeparator2, Me.tsmGuestNet, Me.ToolStripSeparator5, Me.mnuExportToClipboard, Me.mnuExportToExcel, Me.mnuImport, Me.ToolStripSeparator4, Me.mnuSelectAll})
        Me.cmnuSearch.Name = "cmnuSearch"
        Me.HelpProvider1.SetShowHelp(Me.cmnuSearch, CType(resources.GetObject("cmnuSearch.ShowHelp"), Boolean))
        resources.ApplyResources(Me.cmnuSearch, "cmnuSearch")
        '
        'mnuCheckIn
        '
        resources.ApplyResources(Me.mnuCheckIn, "mnuCheckIn")
        Me.mnuCheckIn.Name = "mnuCheckIn"
        '
        'mnuCheckOut
        '
        resources.ApplyResources(Me.mnuCheckOut, "mnuCheckOut")
        Me.mnuCheckOut.Name = "mnuCheckOut"
        '
        'mnuMoveToPre
        '
        resources.ApplyResources(Me.mnuMoveToPre, "mnuMoveToPre")
        Me.mnuMoveToPre.Name = "mnuMoveToPre"
        '
        'mnuMerge
        '
        resources.ApplyResources(Me.mnuMerge, "mnuMerge")
        Me.mnuMerge.Name = "mnuMerge"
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
        'tsmPreview
        '
        Me.tsmPreview.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.EtikettToolStripMenuItem1, Me.ParkeringsbevisToolStripMenuItem})
        Me.tsmPreview.Image = My.Resources.Resources.PrintPreviewHS
        Me.tsmPreview.Name = "tsmPreview"
        resources.ApplyResources(Me.tsmPreview, "tsmPreview")
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        resources.ApplyResources(Me.ListToolStripMenuItem, "ListToolStripMenuItem")
        '
        'EtikettToolStripMenuItem1
        '
        Me.EtikettToolStripMenuItem1.Name = "EtikettToolStripMenuItem1"
        resources.ApplyResources(Me.EtikettToolStripMenuItem1, "EtikettToolStripMenuItem1")
        '
        'ParkeringsbevisToolStripMenuItem
        '
        Me.ParkeringsbevisToolStripMenuItem.Name = "ParkeringsbevisToolStripMenuItem"
        resources.ApplyResources(Me.ParkeringsbevisToolStripMenuItem, "ParkeringsbevisToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tsmGuestNet
        '
        Me.tsmGuestNet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddUserAndPrint, Me.mnuPrintGuest, Me.mnuPreviewGuest})
        Me.tsmGuestNet.Name = "tsmGuestNet"
        resources.ApplyResources(Me.tsmGuestNet, "tsmGuestNet")
        '
        'mnuAddUserAndPrint
        '
        Me.mnuAddUserAndPrint.Name = "mnuAddUserAndPrint"
        resources.ApplyResources(Me.mnuAddUserAndPrint, "mnuAddUserAndPrint")
        '
        'mnuPrintGuest
        '
        Me.mnuPrintGuest.Name = "mnuPrintGuest"
        resources.ApplyResources(Me.mnuPrintGuest, "mnuPrintGuest")
        '
        'mnuPreviewGuest
        '
        Me.mnuPreviewGuest.Name = "mnuPreviewGuest"
        resources.ApplyResources(Me.mnuPreviewGuest, "mnuPreviewGuest")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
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
        Me.BottomPanel.Controls.Add(Me.lblCount)
        Me.BottomPanel.Controls.Add(Me.btnImport)
        Me.BottomPanel.Controls.Add(Me.btnCheckIn)
        resources.ApplyResources(Me.BottomPanel, "BottomPanel")
        Me.BottomPanel.Name = "BottomPanel"
        Me.HelpProvider1.SetShowHelp(Me.BottomPanel, CType(resources.GetObject("BottomPanel.ShowHelp"), Boolean))
        '
        'lblCount
        '
        resources.ApplyResources(Me.lblCount, "lblCount")
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCount.Name = "lblCount"
        Me.HelpProvider1.SetShowHelp(Me.lblCount, CType(resources.GetObject("lblCount.ShowHelp"), Boolean))
        '
        'btnImport
        '
        resources.ApplyResources(Me.btnImport, "btnImport")
        Me.btnImport.Name = "btnImport"
        Me.HelpProvider1.SetShowHelp(Me.btnImport, CType(resources.GetObject("btnImport.ShowHelp"), Boolean))
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnCheckIn
        '
        resources.ApplyResources(Me.btnCheckIn, "btnCheckIn")
        Me.btnCheckIn.Name = "btnCheckIn"
        Me.HelpProvider1.SetShowHelp(Me.btnCheckIn, CType(resources.GetObject("btnCheckIn.ShowHelp"), Boolean))
        Me.btnCheckIn.UseVisualStyleBackColor = True
        '
        'img
        '
        Me.img.ImageStream = CType(resources.GetObject("img.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img.TransparentColor = System.Drawing.Color.Transparent
        Me.img.Images.SetKeyName(0, "Forhandsregistrert.png")
        Me.img.Images.SetKeyName(1, "Inne.png")
        Me.img.Images.SetKeyName(2, "Ute.png")
        '
        'sfdExcel
        '
        Me.sfdExcel.DefaultExt = "xlsx"
        resources.ApplyResources(Me.sfdExcel, "sfdExcel")
        '
        'HelpProvider1
        '
        resources.ApplyResources(Me.HelpProvider1, "HelpProvider1")
        '
        'NDAImg
        '
        Me.NDAImg.ImageStream = CType(resources.GetObject("NDAImg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NDAImg.TransparentColor = System.Drawing.Color.Transparent
        Me.NDAImg.Images.SetKeyName(0, "cancel.png")
        Me.NDAImg.Images.SetKeyName(1, "ok.png")
        '
        'subfrmLog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.HorizontalSplitContainer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpProvider1.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.Name = "subfrmLog"
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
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
        CType(Me.SearchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
End Class
