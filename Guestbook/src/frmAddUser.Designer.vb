<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddUser))
        Me.lblUserID = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblDomain = New System.Windows.Forms.Label
        Me.lblPWD = New System.Windows.Forms.Label
        Me.lblPWDConfirm = New System.Windows.Forms.Label
        Me.txtUID = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.rbNTAuthorize = New System.Windows.Forms.RadioButton
        Me.txtDomain = New System.Windows.Forms.TextBox
        Me.rbSQLAuthorize = New System.Windows.Forms.RadioButton
        Me.txtPWD = New System.Windows.Forms.TextBox
        Me.txtPWDConfirm = New System.Windows.Forms.TextBox
        Me.chkSysAdmin = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkNTGroup = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lblUserID
        '
        resources.ApplyResources(Me.lblUserID, "lblUserID")
        Me.lblUserID.Name = "lblUserID"
        '
        'lblName
        '
        resources.ApplyResources(Me.lblName, "lblName")
        Me.lblName.Name = "lblName"
        '
        'lblDomain
        '
        resources.ApplyResources(Me.lblDomain, "lblDomain")
        Me.lblDomain.Name = "lblDomain"
        '
        'lblPWD
        '
        resources.ApplyResources(Me.lblPWD, "lblPWD")
        Me.lblPWD.Name = "lblPWD"
        '
        'lblPWDConfirm
        '
        resources.ApplyResources(Me.lblPWDConfirm, "lblPWDConfirm")
        Me.lblPWDConfirm.Name = "lblPWDConfirm"
        '
        'txtUID
        '
        resources.ApplyResources(Me.txtUID, "txtUID")
        Me.txtUID.Name = "txtUID"
        '
        'txtName
        '
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.Name = "txtName"
        '
        'rbNTAuthorize
        '
        resources.ApplyResources(Me.rbNTAuthorize, "rbNTAuthorize")
        Me.rbNTAuthorize.Checked = True
        Me.rbNTAuthorize.Name = "rbNTAuthorize"
        Me.rbNTAuthorize.TabStop = True
        Me.rbNTAuthorize.UseVisualStyleBackColor = True
        '
        'txtDomain
        '
        resources.ApplyResources(Me.txtDomain, "txtDomain")
        Me.txtDomain.Name = "txtDomain"
        '
        'rbSQLAuthorize
        '
        resources.ApplyResources(Me.rbSQLAuthorize, "rbSQLAuthorize")
        Me.rbSQLAuthorize.Name = "rbSQLAuthorize"
        Me.rbSQLAuthorize.UseVisualStyleBackColor = True
        '
        'txtPWD
        '
        resources.ApplyResources(Me.txtPWD, "txtPWD")
        Me.txtPWD.Name = "txtPWD"
        '
        'txtPWDConfirm
        '
        resources.ApplyResources(Me.txtPWDConfirm, "txtPWDConfirm")
        Me.txtPWDConfirm.Name = "txtPWDConfirm"
        '
        'chkSysAdmin
        '
        resources.ApplyResources(Me.chkSysAdmin, "chkSysAdmin")
        Me.chkSysAdmin.Name = "chkSysAdmin"
        Me.chkSysAdmin.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkNTGroup
        '
        resources.ApplyResources(Me.chkNTGroup, "chkNTGroup")
        Me.chkNTGroup.Name = "chkNTGroup"
        Me.chkNTGroup.UseVisualStyleBackColor = True
        '
        'frmAddUser
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkNTGroup)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkSysAdmin)
        Me.Controls.Add(Me.txtPWDConfirm)
        Me.Controls.Add(Me.txtPWD)
        Me.Controls.Add(Me.rbSQLAuthorize)
        Me.Controls.Add(Me.txtDomain)
        Me.Controls.Add(Me.rbNTAuthorize)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtUID)
        Me.Controls.Add(Me.lblPWDConfirm)
        Me.Controls.Add(Me.lblPWD)
        Me.Controls.Add(Me.lblDomain)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblUserID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddUser"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDomain As System.Windows.Forms.Label
    Friend WithEvents lblPWD As System.Windows.Forms.Label
    Friend WithEvents lblPWDConfirm As System.Windows.Forms.Label
    Friend WithEvents txtUID As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents rbNTAuthorize As System.Windows.Forms.RadioButton
    Friend WithEvents txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents rbSQLAuthorize As System.Windows.Forms.RadioButton
    Friend WithEvents txtPWD As System.Windows.Forms.TextBox
    Friend WithEvents txtPWDConfirm As System.Windows.Forms.TextBox
    Friend WithEvents chkSysAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkNTGroup As System.Windows.Forms.CheckBox
End Class
