<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmRoom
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
        Dim DrawTool2 As Guestbook.Components.Calendar.DrawTool = New Guestbook.Components.Calendar.DrawTool()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmRoom))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DayView1 = New Guestbook.Components.Calendar.DayView()
        Me.mnuRoom = New System.Windows.Forms.MenuStrip()
        Me.FilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuNewCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListDataGridView = New System.Windows.Forms.DataGridView()
        Me.mcReservation = New System.Windows.Forms.MonthCalendar()
        Me.Booking_RoomBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboRoom = New System.Windows.Forms.ComboBox()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.pnlReservation = New System.Windows.Forms.Panel()
        Me.tsReservation = New System.Windows.Forms.ToolStrip()
        Me.btnAddReservation = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteReservation = New System.Windows.Forms.ToolStripButton()
        Me.BookingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LockedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BorderColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MessageDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RomDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuRoom.SuspendLayout()
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Booking_RoomBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReservation.SuspendLayout()
        Me.tsReservation.SuspendLayout()
        CType(Me.BookingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DayView1
        '
        DrawTool2.DayView = Me.DayView1
        Me.DayView1.ActiveTool = DrawTool2
        resources.ApplyResources(Me.DayView1, "DayView1")
        Me.DayView1.DaysToShow = 3
        Me.DayView1.Name = "DayView1"
        Me.DayView1.SelectionEnd = New Date(CType(0, Long))
        Me.DayView1.SelectionStart = New Date(CType(0, Long))
        Me.DayView1.StartDate = New Date(CType(0, Long))
        Me.DayView1.WorkingHourEnd = 16
        Me.DayView1.WorkingMinuteEnd = 0
        Me.DayView1.WorkingMinuteStart = 0
        '
        'mnuRoom
        '
        Me.mnuRoom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        resources.ApplyResources(Me.mnuRoom, "mnuRoom")
        Me.mnuRoom.Name = "mnuRoom"
        '
        'FilToolStripMenuItem
        '
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuNew, Me.tsmnuOpen, Me.tsmnuSave, Me.ToolStripSeparator9, Me.tsmnuExit})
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
        'tsmnuSave
        '
        Me.tsmnuSave.Image = My.Resources.Resources.saveHS
        Me.tsmnuSave.Name = "tsmnuSave"
        resources.ApplyResources(Me.tsmnuSave, "tsmnuSave")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'tsmnuExit
        '
        Me.tsmnuExit.Name = "tsmnuExit"
        resources.ApplyResources(Me.tsmnuExit, "tsmnuExit")
        '
        'RedigerToolStripMenuItem
        '
        Me.RedigerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmnuNewCopy, Me.tsmnuDelete})
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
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
        'ListDataGridView
        '
        Me.ListDataGridView.AllowUserToAddRows = False
        Me.ListDataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.ListDataGridView.AutoGenerateColumns = False
        Me.ListDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.ListDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.ListDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.ListDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ListDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ListDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.StartDateDataGridViewTextBoxColumn, Me.EndDateDataGridViewTextBoxColumn, Me.LockedDataGridViewCheckBoxColumn, Me.ColorDataGridViewTextBoxColumn, Me.TextColorDataGridViewTextBoxColumn, Me.BorderColorDataGridViewTextBoxColumn, Me.TitleDataGridViewTextBoxColumn, Me.MessageDataGridViewTextBoxColumn, Me.RomDataGridViewTextBoxColumn, Me.OwnerDataGridViewTextBoxColumn})
        Me.ListDataGridView.DataSource = Me.BookingBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ListDataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.ListDataGridView.EnableHeadersVisualStyles = False
        resources.ApplyResources(Me.ListDataGridView, "ListDataGridView")
        Me.ListDataGridView.Name = "ListDataGridView"
        Me.ListDataGridView.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(62, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ListDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.ListDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ListDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.ListDataGridView.RowTemplate.Height = 24
        Me.ListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'mcReservation
        '
        Me.mcReservation.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.mcReservation, "mcReservation")
        Me.mcReservation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mcReservation.Name = "mcReservation"
        '
        'Booking_RoomBindingSource
        '
        Me.Booking_RoomBindingSource.DataSource = GetType(Guestbook.Components.Calendar.Room)
        '
        'cboRoom
        '
        Me.cboRoom.DataSource = Me.Booking_RoomBindingSource
        Me.cboRoom.DisplayMember = "Name"
        Me.cboRoom.FormattingEnabled = True
        resources.ApplyResources(Me.cboRoom, "cboRoom")
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.ValueMember = "Id"
        '
        'lblRoom
        '
        resources.ApplyResources(Me.lblRoom, "lblRoom")
        Me.lblRoom.Name = "lblRoom"
        '
        'pnlReservation
        '
        Me.pnlReservation.Controls.Add(Me.tsReservation)
        Me.pnlReservation.Controls.Add(Me.ListDataGridView)
        resources.ApplyResources(Me.pnlReservation, "pnlReservation")
        Me.pnlReservation.Name = "pnlReservation"
        '
        'tsReservation
        '
        Me.tsReservation.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsReservation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddReservation, Me.btnDeleteReservation})
        resources.ApplyResources(Me.tsReservation, "tsReservation")
        Me.tsReservation.Name = "tsReservation"
        '
        'btnAddReservation
        '
        Me.btnAddReservation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddReservation.Image = My.Resources.Resources.NewCardHS
        resources.ApplyResources(Me.btnAddReservation, "btnAddReservation")
        Me.btnAddReservation.Name = "btnAddReservation"
        '
        'btnDeleteReservation
        '
        Me.btnDeleteReservation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteReservation.Image = My.Resources.Resources.DeleteHS
        resources.ApplyResources(Me.btnDeleteReservation, "btnDeleteReservation")
        Me.btnDeleteReservation.Name = "btnDeleteReservation"
        '
        'BookingBindingSource
        '
        Me.BookingBindingSource.DataSource = GetType(Guestbook.Components.Calendar.Appointment)
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        resources.ApplyResources(Me.IdDataGridViewTextBoxColumn, "IdDataGridViewTextBoxColumn")
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        '
        'StartDateDataGridViewTextBoxColumn
        '
        Me.StartDateDataGridViewTextBoxColumn.DataPropertyName = "StartDate"
        resources.ApplyResources(Me.StartDateDataGridViewTextBoxColumn, "StartDateDataGridViewTextBoxColumn")
        Me.StartDateDataGridViewTextBoxColumn.Name = "StartDateDataGridViewTextBoxColumn"
        Me.StartDateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EndDateDataGridViewTextBoxColumn
        '
        Me.EndDateDataGridViewTextBoxColumn.DataPropertyName = "EndDate"
        resources.ApplyResources(Me.EndDateDataGridViewTextBoxColumn, "EndDateDataGridViewTextBoxColumn")
        Me.EndDateDataGridViewTextBoxColumn.Name = "EndDateDataGridViewTextBoxColumn"
        Me.EndDateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LockedDataGridViewCheckBoxColumn
        '
        Me.LockedDataGridViewCheckBoxColumn.DataPropertyName = "Locked"
        resources.ApplyResources(Me.LockedDataGridViewCheckBoxColumn, "LockedDataGridViewCheckBoxColumn")
        Me.LockedDataGridViewCheckBoxColumn.Name = "LockedDataGridViewCheckBoxColumn"
        Me.LockedDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'ColorDataGridViewTextBoxColumn
        '
        Me.ColorDataGridViewTextBoxColumn.DataPropertyName = "Color"
        resources.ApplyResources(Me.ColorDataGridViewTextBoxColumn, "ColorDataGridViewTextBoxColumn")
        Me.ColorDataGridViewTextBoxColumn.Name = "ColorDataGridViewTextBoxColumn"
        Me.ColorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TextColorDataGridViewTextBoxColumn
        '
        Me.TextColorDataGridViewTextBoxColumn.DataPropertyName = "TextColor"
        resources.ApplyResources(Me.TextColorDataGridViewTextBoxColumn, "TextColorDataGridViewTextBoxColumn")
        Me.TextColorDataGridViewTextBoxColumn.Name = "TextColorDataGridViewTextBoxColumn"
        Me.TextColorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BorderColorDataGridViewTextBoxColumn
        '
        Me.BorderColorDataGridViewTextBoxColumn.DataPropertyName = "BorderColor"
        resources.ApplyResources(Me.BorderColorDataGridViewTextBoxColumn, "BorderColorDataGridViewTextBoxColumn")
        Me.BorderColorDataGridViewTextBoxColumn.Name = "BorderColorDataGridViewTextBoxColumn"
        Me.BorderColorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TitleDataGridViewTextBoxColumn
        '
        Me.TitleDataGridViewTextBoxColumn.DataPropertyName = "Title"
        resources.ApplyResources(Me.TitleDataGridViewTextBoxColumn, "TitleDataGridViewTextBoxColumn")
        Me.TitleDataGridViewTextBoxColumn.Name = "TitleDataGridViewTextBoxColumn"
        Me.TitleDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MessageDataGridViewTextBoxColumn
        '
        Me.MessageDataGridViewTextBoxColumn.DataPropertyName = "Message"
        resources.ApplyResources(Me.MessageDataGridViewTextBoxColumn, "MessageDataGridViewTextBoxColumn")
        Me.MessageDataGridViewTextBoxColumn.Name = "MessageDataGridViewTextBoxColumn"
        Me.MessageDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RomDataGridViewTextBoxColumn
        '
        Me.RomDataGridViewTextBoxColumn.DataPropertyName = "Rom"
        resources.ApplyResources(Me.RomDataGridViewTextBoxColumn, "RomDataGridViewTextBoxColumn")
        Me.RomDataGridViewTextBoxColumn.Name = "RomDataGridViewTextBoxColumn"
        Me.RomDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OwnerDataGridViewTextBoxColumn
        '
        Me.OwnerDataGridViewTextBoxColumn.DataPropertyName = "Owner"
        resources.ApplyResources(Me.OwnerDataGridViewTextBoxColumn, "OwnerDataGridViewTextBoxColumn")
        Me.OwnerDataGridViewTextBoxColumn.Name = "OwnerDataGridViewTextBoxColumn"
        Me.OwnerDataGridViewTextBoxColumn.ReadOnly = True
        '
        'subfrmRoom
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.DayView1)
        Me.Controls.Add(Me.pnlReservation)
        Me.Controls.Add(Me.lblRoom)
        Me.Controls.Add(Me.cboRoom)
        Me.Controls.Add(Me.mcReservation)
        Me.Controls.Add(Me.mnuRoom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.mnuRoom
        Me.Name = "subfrmRoom"
        Me.mnuRoom.ResumeLayout(False)
        Me.mnuRoom.PerformLayout()
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Booking_RoomBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReservation.ResumeLayout(False)
        Me.pnlReservation.PerformLayout()
        Me.tsReservation.ResumeLayout(False)
        Me.tsReservation.PerformLayout()
        CType(Me.BookingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuRoom As System.Windows.Forms.MenuStrip
    Friend WithEvents FilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedigerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuNewCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents mcReservation As System.Windows.Forms.MonthCalendar
    Friend WithEvents Booking_RoomBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cboRoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents pnlReservation As System.Windows.Forms.Panel
    Friend WithEvents tsReservation As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAddReservation As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteReservation As System.Windows.Forms.ToolStripButton
    Friend WithEvents SubjectDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayView1 As Guestbook.Components.Calendar.DayView
    Friend WithEvents tsmnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LockedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BorderColorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RomDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
