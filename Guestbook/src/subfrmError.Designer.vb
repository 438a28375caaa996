<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmError
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents lblSupport As System.Windows.Forms.Label
    Public WithEvents lblErr As System.Windows.Forms.Label
    Public WithEvents lblShape1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subfrmError))
        Me.lblSupport = New System.Windows.Forms.Label
        Me.lblErr = New System.Windows.Forms.Label
        Me.lblShape1 = New System.Windows.Forms.Label
        Me.btnClpbrd = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.mnuError = New System.Windows.Forms.MenuStrip
        Me.FilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuError.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSupport
        '
        resources.ApplyResources(Me.lblSupport, "lblSupport")
        Me.lblSupport.BackColor = System.Drawing.SystemColors.Info
        Me.lblSupport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSupport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSupport.Name = "lblSupport"
        '
        'lblErr
        '
        resources.ApplyResources(Me.lblErr, "lblErr")
        Me.lblErr.BackColor = System.Drawing.SystemColors.Info
        Me.lblErr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErr.Name = "lblErr"
        '
        'lblShape1
        '
        resources.ApplyResources(Me.lblShape1, "lblShape1")
        Me.lblShape1.BackColor = System.Drawing.SystemColors.Info
        Me.lblShape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShape1.Name = "lblShape1"
        '
        'btnClpbrd
        '
        resources.ApplyResources(Me.btnClpbrd, "btnClpbrd")
        Me.btnClpbrd.Name = "btnClpbrd"
        Me.btnClpbrd.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.Name = "btnExit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'mnuError
        '
        Me.mnuError.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilToolStripMenuItem, Me.RedigerToolStripMenuItem})
        resources.ApplyResources(Me.mnuError, "mnuError")
        Me.mnuError.Name = "mnuError"
        '
        'FilToolStripMenuItem
        '
        Me.FilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FilToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.FilToolStripMenuItem.Name = "FilToolStripMenuItem"
        resources.ApplyResources(Me.FilToolStripMenuItem, "FilToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'RedigerToolStripMenuItem
        '
        Me.RedigerToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.RedigerToolStripMenuItem.Name = "RedigerToolStripMenuItem"
        resources.ApplyResources(Me.RedigerToolStripMenuItem, "RedigerToolStripMenuItem")
        '
        'subfrmError
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClpbrd)
        Me.Controls.Add(Me.lblSupport)
        Me.Controls.Add(Me.lblErr)
        Me.Controls.Add(Me.lblShape1)
        Me.Controls.Add(Me.mnuError)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.mnuError
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "subfrmError"
        Me.ShowInTaskbar = False
        Me.mnuError.ResumeLayout(False)
        Me.mnuError.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClpbrd As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents mnuError As System.Windows.Forms.MenuStrip
    Friend WithEvents FilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedigerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
