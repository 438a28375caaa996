<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAskPrint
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents chkDontAskAgain As System.Windows.Forms.CheckBox
    Public WithEvents lblQuestion As System.Windows.Forms.Label
    Public WithEvents pnlHeader As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAskPrint))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.chkDontAskAgain = New System.Windows.Forms.CheckBox
Me.pnlHeader = New System.Windows.Forms.Panel
Me.lblQuestion = New System.Windows.Forms.Label
Me.btnPrintLabel = New System.Windows.Forms.Button
Me.btnPrintCarLabel = New System.Windows.Forms.Button
Me.btnPrintBoth = New System.Windows.Forms.Button
Me.btnCancel = New System.Windows.Forms.Button
Me.chkLabel = New System.Windows.Forms.CheckBox
Me.chkParking = New System.Windows.Forms.CheckBox
Me.chkGuestNet = New System.Windows.Forms.CheckBox
Me.btnOk = New System.Windows.Forms.Button
Me.pnlHeader.SuspendLayout()
Me.SuspendLayout()
'
'chkDontAskAgain
'
resources.ApplyResources(Me.chkDontAskAgain, "chkDontAskAgain")
Me.chkDontAskAgain.BackColor = System.Drawing.SystemColors.Control
Me.chkDontAskAgain.Cursor = System.Windows.Forms.Cursors.Default
Me.chkDontAskAgain.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkDontAskAgain.Name = "chkDontAskAgain"
Me.ToolTip1.SetToolTip(Me.chkDontAskAgain, resources.GetString("chkDontAskAgain.ToolTip"))
Me.chkDontAskAgain.UseVisualStyleBackColor = False
'
'pnlHeader
'
resources.ApplyResources(Me.pnlHeader, "pnlHeader")
Me.pnlHeader.BackColor = System.Drawing.SystemColors.Window
Me.pnlHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.pnlHeader.Controls.Add(Me.lblQuestion)
Me.pnlHeader.Cursor = System.Windows.Forms.Cursors.Default
Me.pnlHeader.ForeColor = System.Drawing.SystemColors.WindowText
Me.pnlHeader.Name = "pnlHeader"
Me.ToolTip1.SetToolTip(Me.pnlHeader, resources.GetString("pnlHeader.ToolTip"))
'
'lblQuestion
'
resources.ApplyResources(Me.lblQuestion, "lblQuestion")
Me.lblQuestion.BackColor = System.Drawing.Color.Transparent
Me.lblQuestion.Cursor = System.Windows.Forms.Cursors.Default
Me.lblQuestion.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblQuestion.Name = "lblQuestion"
Me.ToolTip1.SetToolTip(Me.lblQuestion, resources.GetString("lblQuestion.ToolTip"))
'
'btnPrintLabel
'
resources.ApplyResources(Me.btnPrintLabel, "btnPrintLabel")
Me.btnPrintLabel.DialogResult = System.Windows.Forms.DialogResult.OK
Me.btnPrintLabel.Name = "btnPrintLabel"
Me.ToolTip1.SetToolTip(Me.btnPrintLabel, resources.GetString("btnPrintLabel.ToolTip"))
Me.btnPrintLabel.UseVisualStyleBackColor = True
'
'btnPrintCarLabel
'
resources.ApplyResources(Me.btnPrintCarLabel, "btnPrintCarLabel")
Me.btnPrintCarLabel.DialogResult = System.Windows.Forms.DialogResult.OK
Me.btnPrintCarLabel.Name = "btnPrintCarLabel"
Me.ToolTip1.SetToolTip(Me.btnPrintCarLabel, resources.GetString("btnPrintCarLabel.ToolTip"))
Me.btnPrintCarLabel.UseVisualStyleBackColor = True
'
'btnPrintBoth
'
resources.ApplyResources(Me.btnPrintBoth, "btnPrintBoth")
Me.btnPrintBoth.DialogResult = System.Windows.Forms.DialogResult.OK
Me.btnPrintBoth.Name = "btnPrintBoth"
Me.ToolTip1.SetToolTip(Me.btnPrintBoth, resources.GetString("btnPrintBoth.ToolTip"))
Me.btnPrintBoth.UseVisualStyleBackColor = True
'
'btnCancel
'
resources.ApplyResources(Me.btnCancel, "btnCancel")
Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.btnCancel.Name = "btnCancel"
Me.ToolTip1.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
Me.btnCancel.UseVisualStyleBackColor = True
'
'chkLabel
'
resources.ApplyResources(Me.chkLabel, "chkLabel")
Me.chkLabel.Checked = True
Me.chkLabel.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkLabel.Name = "chkLabel"
Me.ToolTip1.SetToolTip(Me.chkLabel, resources.GetString("chkLabel.ToolTip"))
Me.chkLabel.UseVisualStyleBackColor = True
'
'chkParking
'
resources.ApplyResources(Me.chkParking, "chkParking")
Me.chkParking.Name = "chkParking"
Me.ToolTip1.SetToolTip(Me.chkParking, resources.GetString("chkParking.ToolTip"))
Me.chkParking.UseVisualStyleBackColor = True
'
'chkGuestNet
'
resources.ApplyResources(Me.chkGuestNet, "chkGuestNet")
Me.chkGuestNet.Name = "chkGuestNet"
Me.ToolTip1.SetToolTip(Me.chkGuestNet, resources.GetString("chkGuestNet.ToolTip"))
Me.chkGuestNet.UseVisualStyleBackColor = True
'
'btnOk
'
resources.ApplyResources(Me.btnOk, "btnOk")
Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
Me.btnOk.Name = "btnOk"
Me.ToolTip1.SetToolTip(Me.btnOk, resources.GetString("btnOk.ToolTip"))
Me.btnOk.UseVisualStyleBackColor = True
'
'frmAskPrint
'
resources.ApplyResources(Me, "$this")
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.Controls.Add(Me.btnOk)
Me.Controls.Add(Me.chkGuestNet)
Me.Controls.Add(Me.chkParking)
Me.Controls.Add(Me.chkLabel)
Me.Controls.Add(Me.btnCancel)
Me.Controls.Add(Me.btnPrintBoth)
Me.Controls.Add(Me.btnPrintCarLabel)
Me.Controls.Add(Me.btnPrintLabel)
Me.Controls.Add(Me.chkDontAskAgain)
Me.Controls.Add(Me.pnlHeader)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmAskPrint"
Me.ShowInTaskbar = False
Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
Me.pnlHeader.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents btnPrintLabel As System.Windows.Forms.Button
    Friend WithEvents btnPrintCarLabel As System.Windows.Forms.Button
    Friend WithEvents btnPrintBoth As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkLabel As System.Windows.Forms.CheckBox
    Friend WithEvents chkParking As System.Windows.Forms.CheckBox
    Friend WithEvents chkGuestNet As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
#End Region
End Class
