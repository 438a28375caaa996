<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmIn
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
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.btnCheckInManually = New System.Windows.Forms.Button
        Me.btnCheckOut = New System.Windows.Forms.Button
        Me.btnImportFromExcel = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.ListDataGridView = New System.Windows.Forms.DataGridView
        Me.cmnuIn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCheckOut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckOut = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop.SuspendLayout()
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuIn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnCheckInManually)
        Me.pnlTop.Controls.Add(Me.btnCheckOut)
        Me.pnlTop.Controls.Add(Me.btnImportFromExcel)
        Me.pnlTop.Controls.Add(Me.lblCount)
        Me.pnlTop.Controls.Add(Me.lblTime)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(800, 40)
        Me.pnlTop.TabIndex = 0
        '
        'btnCheckInManually
        '
        Me.btnCheckInManually.Location = New System.Drawing.Point(8, 8)
        Me.btnCheckInManually.Name = "btnCheckInManually"
        Me.btnCheckInManually.Size = New System.Drawing.Size(130, 25)
        Me.btnCheckInManually.TabIndex = 0
        Me.btnCheckInManually.Text = "Registrer besøkende"
        Me.btnCheckInManually.UseVisualStyleBackColor = True
        '
        'btnCheckOut
        '
        Me.btnCheckOut.Location = New System.Drawing.Point(144, 8)
        Me.btnCheckOut.Name = "btnCheckOut"
        Me.btnCheckOut.Size = New System.Drawing.Size(100, 25)
        Me.btnCheckOut.TabIndex = 1
        Me.btnCheckOut.Text = "Sjekk ut"
        Me.btnCheckOut.UseVisualStyleBackColor = True
        '
        'btnImportFromExcel
        '
        Me.btnImportFromExcel.Location = New System.Drawing.Point(250, 8)
        Me.btnImportFromExcel.Name = "btnImportFromExcel"
        Me.btnImportFromExcel.Size = New System.Drawing.Size(100, 25)
        Me.btnImportFromExcel.TabIndex = 2
        Me.btnImportFromExcel.Text = "Importer..."
        Me.btnImportFromExcel.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(360, 12)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(340, 20)
        Me.lblCount.TabIndex = 3
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.Location = New System.Drawing.Point(710, 12)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(80, 20)
        Me.lblTime.TabIndex = 4
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ListDataGridView
        '
        Me.ListDataGridView.AllowUserToAddRows = False
        Me.ListDataGridView.AllowUserToDeleteRows = False
        Me.ListDataGridView.ContextMenuStrip = Me.cmnuIn
        Me.ListDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListDataGridView.Location = New System.Drawing.Point(0, 40)
        Me.ListDataGridView.Name = "ListDataGridView"
        Me.ListDataGridView.ReadOnly = True
        Me.ListDataGridView.RowHeadersVisible = False
        Me.ListDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ListDataGridView.Size = New System.Drawing.Size(800, 410)
        Me.ListDataGridView.TabIndex = 1
        '
        'cmnuIn
        '
        Me.cmnuIn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuNewCopy, Me.mnuEdit, Me.mnuCheckOut, Me.mnuImport})
        Me.cmnuIn.Name = "cmnuIn"
        Me.cmnuIn.Size = New System.Drawing.Size(160, 114)
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(159, 22)
        Me.mnuNew.Text = "Ny"
        '
        'mnuNewCopy
        '
        Me.mnuNewCopy.Name = "mnuNewCopy"
        Me.mnuNewCopy.Size = New System.Drawing.Size(159, 22)
        Me.mnuNewCopy.Text = "Ny kopi"
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(159, 22)
        Me.mnuEdit.Text = "Åpne"
        '
        'mnuCheckOut
        '
        Me.mnuCheckOut.Name = "mnuCheckOut"
        Me.mnuCheckOut.Size = New System.Drawing.Size(159, 22)
        Me.mnuCheckOut.Text = "Sjekk ut"
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(159, 22)
        Me.mnuImport.Text = "Importer..."
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'tmrCheckOut
        '
        Me.tmrCheckOut.Interval = 30000
        '
        'subfrmIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListDataGridView)
        Me.Controls.Add(Me.pnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "subfrmIn"
        Me.ShowInTaskbar = False
        Me.Text = "Inne"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.ListDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuIn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Public WithEvents btnCheckInManually As System.Windows.Forms.Button
    Public WithEvents btnCheckOut As System.Windows.Forms.Button
    Public WithEvents btnImportFromExcel As System.Windows.Forms.Button
    Public WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Public WithEvents ListDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cmnuIn As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNewCopy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCheckOut As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tmrSecond As System.Windows.Forms.Timer
    Public WithEvents tmrCheckOut As System.Windows.Forms.Timer

End Class
