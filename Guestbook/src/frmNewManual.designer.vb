<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewManual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewManual))
        Me.grpInOut = New System.Windows.Forms.GroupBox()
        Me.dtOutTime = New System.Windows.Forms.DateTimePicker()
        Me.dtInTime = New System.Windows.Forms.DateTimePicker()
        Me.dtRegTime = New System.Windows.Forms.DateTimePicker()
        Me.dtOutDate = New System.Windows.Forms.DateTimePicker()
        Me.lblOut = New System.Windows.Forms.Label()
        Me.lblIn = New System.Windows.Forms.Label()
        Me.lblReg = New System.Windows.Forms.Label()
        Me.dtInDate = New System.Windows.Forms.DateTimePicker()
        Me.dtRegDate = New System.Windows.Forms.DateTimePicker()
        Me.grpGroup = New System.Windows.Forms.GroupBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.grpCompany = New System.Windows.Forms.GroupBox()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.grpStatus = New System.Windows.Forms.GroupBox()
        Me.optOut = New System.Windows.Forms.RadioButton()
        Me.optIn = New System.Windows.Forms.RadioButton()
        Me.optPre = New System.Windows.Forms.RadioButton()
        Me.pbOut = New System.Windows.Forms.PictureBox()
        Me.pbIn = New System.Windows.Forms.PictureBox()
        Me.pbPre = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.grpBarcode = New System.Windows.Forms.GroupBox()
        Me.btntestBarcode = New System.Windows.Forms.Button()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.VisitInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.grpArrangement = New System.Windows.Forms.GroupBox()
        Me.cboArrangement = New System.Windows.Forms.ComboBox()
        Me.btnPicture = New System.Windows.Forms.Button()
        Me.pbVisitor = New System.Windows.Forms.PictureBox()
        Me.btnScan = New System.Windows.Forms.Button()
        Me.btnViewDoc = New System.Windows.Forms.Button()
        Me.btnViewImg = New System.Windows.Forms.Button()
        Me.grpInOut.SuspendLayout()
        Me.grpGroup.SuspendLayout()
        Me.grpCompany.SuspendLayout()
        Me.grpStatus.SuspendLayout()
        CType(Me.pbOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBarcode.SuspendLayout()
        CType(Me.VisitInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpArrangement.SuspendLayout()
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpInOut
        '
        Me.grpInOut.Controls.Add(Me.dtOutTime)
        Me.grpInOut.Controls.Add(Me.dtInTime)
        Me.grpInOut.Controls.Add(Me.dtRegTime)
        Me.grpInOut.Controls.Add(Me.dtOutDate)
        Me.grpInOut.Controls.Add(Me.lblOut)
        Me.grpInOut.Controls.Add(Me.lblIn)
        Me.grpInOut.Controls.Add(Me.lblReg)
        Me.grpInOut.Controls.Add(Me.dtInDate)
        Me.grpInOut.Controls.Add(Me.dtRegDate)
        resources.ApplyResources(Me.grpInOut, "grpInOut")
        Me.grpInOut.Name = "grpInOut"
        Me.grpInOut.TabStop = False
        '
        'dtOutTime
        '
        Me.dtOutTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        resources.ApplyResources(Me.dtOutTime, "dtOutTime")
        Me.dtOutTime.Name = "dtOutTime"
        Me.dtOutTime.ShowUpDown = True
        '
        'dtInTime
        '
        Me.dtInTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        resources.ApplyResources(Me.dtInTime, "dtInTime")
        Me.dtInTime.Name = "dtInTime"
        Me.dtInTime.ShowUpDown = True
        '
        'dtRegTime
        '
        resources.ApplyResources(Me.dtRegTime, "dtRegTime")
        Me.dtRegTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtRegTime.Name = "dtRegTime"
        Me.dtRegTime.ShowUpDown = True
        '
        'dtOutDate
        '
        Me.dtOutDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtOutDate, "dtOutDate")
        Me.dtOutDate.Name = "dtOutDate"
        '
        'lblOut
        '
        resources.ApplyResources(Me.lblOut, "lblOut")
        Me.lblOut.Name = "lblOut"
        '
        'lblIn
        '
        resources.ApplyResources(Me.lblIn, "lblIn")
        Me.lblIn.Name = "lblIn"
        '
        'lblReg
        '
        resources.ApplyResources(Me.lblReg, "lblReg")
        Me.lblReg.Name = "lblReg"
        '
        'dtInDate
        '
        Me.dtInDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.dtInDate, "dtInDate")
        Me.dtInDate.Name = "dtInDate"
        '
        'dtRegDate
        '
        resources.ApplyResources(Me.dtRegDate, "dtRegDate")
        Me.dtRegDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtRegDate.Name = "dtRegDate"
        '
        'grpGroup
        '
        Me.grpGroup.Controls.Add(Me.cboGroup)
        resources.ApplyResources(Me.grpGroup, "grpGroup")
        Me.grpGroup.Name = "grpGroup"
        Me.grpGroup.TabStop = False
        '
        'cboGroup
        '
        Me.cboGroup.FormattingEnabled = True
        resources.ApplyResources(Me.cboGroup, "cboGroup")
        Me.cboGroup.Name = "cboGroup"
        '
        'grpCompany
        '
        Me.grpCompany.Controls.Add(Me.cboCompany)
        resources.ApplyResources(Me.grpCompany, "grpCompany")
        Me.grpCompany.Name = "grpCompany"
        Me.grpCompany.TabStop = False
        '
        'cboCompany
        '
        Me.cboCompany.FormattingEnabled = True
        resources.ApplyResources(Me.cboCompany, "cboCompany")
        Me.cboCompany.Name = "cboCompany"
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.optOut)
        Me.grpStatus.Controls.Add(Me.optIn)
        Me.grpStatus.Controls.Add(Me.optPre)
        Me.grpStatus.Controls.Add(Me.pbOut)
        Me.grpStatus.Controls.Add(Me.pbIn)
        Me.grpStatus.Controls.Add(Me.pbPre)
        resources.ApplyResources(Me.grpStatus, "grpStatus")
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.TabStop = False
        '
        'optOut
        '
        resources.ApplyResources(Me.optOut, "optOut")
        Me.optOut.Name = "optOut"
        Me.optOut.UseVisualStyleBackColor = True
        '
        'optIn
        '
        resources.ApplyResources(Me.optIn, "optIn")
        Me.optIn.Name = "optIn"
        Me.optIn.UseVisualStyleBackColor = True
        '
        'optPre
        '
        resources.ApplyResources(Me.optPre, "optPre")
        Me.optPre.Name = "optPre"
        Me.optPre.UseVisualStyleBackColor = True
        '
        'pbOut
        '
        Me.pbOut.Image = Global.Guestbook.My.Resources.Resources.Ute
        resources.ApplyResources(Me.pbOut, "pbOut")
        Me.pbOut.Name = "pbOut"
        Me.pbOut.TabStop = False
        '
        'pbIn
        '
        Me.pbIn.Image = Global.Guestbook.My.Resources.Resources.Inne
        resources.ApplyResources(Me.pbIn, "pbIn")
        Me.pbIn.Name = "pbIn"
        Me.pbIn.TabStop = False
        '
        'pbPre
        '
        Me.pbPre.Image = Global.Guestbook.My.Resources.Resources.Forhandsregistrert
        resources.ApplyResources(Me.pbPre, "pbPre")
        Me.pbPre.Name = "pbPre"
        Me.pbPre.TabStop = False
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.Name = "btnOk"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'grpBarcode
        '
        Me.grpBarcode.Controls.Add(Me.btntestBarcode)
        Me.grpBarcode.Controls.Add(Me.txtBarcode)
        resources.ApplyResources(Me.grpBarcode, "grpBarcode")
        Me.grpBarcode.Name = "grpBarcode"
        Me.grpBarcode.TabStop = False
        '
        'btntestBarcode
        '
        resources.ApplyResources(Me.btntestBarcode, "btntestBarcode")
        Me.btntestBarcode.Name = "btntestBarcode"
        Me.btntestBarcode.UseVisualStyleBackColor = True
        '
        'txtBarcode
        '
        resources.ApplyResources(Me.txtBarcode, "txtBarcode")
        Me.txtBarcode.Name = "txtBarcode"
        '
        'pnlControls
        '
        resources.ApplyResources(Me.pnlControls, "pnlControls")
        Me.pnlControls.Name = "pnlControls"
        '
        'grpArrangement
        '
        Me.grpArrangement.Controls.Add(Me.cboArrangement)
        resources.ApplyResources(Me.grpArrangement, "grpArrangement")
        Me.grpArrangement.Name = "grpArrangement"
        Me.grpArrangement.TabStop = False
        '
        'cboArrangement
        '
        Me.cboArrangement.FormattingEnabled = True
        resources.ApplyResources(Me.cboArrangement, "cboArrangement")
        Me.cboArrangement.Name = "cboArrangement"
        '
        'btnPicture
        '
        resources.ApplyResources(Me.btnPicture, "btnPicture")
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.UseVisualStyleBackColor = True
        '
        'pbVisitor
        '
        resources.ApplyResources(Me.pbVisitor, "pbVisitor")
        Me.pbVisitor.Name = "pbVisitor"
        Me.pbVisitor.TabStop = False
        '
        'btnScan
        '
        resources.ApplyResources(Me.btnScan, "btnScan")
        Me.btnScan.Name = "btnScan"
        Me.btnScan.UseVisualStyleBackColor = True
        '
        'btnViewDoc
        '
        resources.ApplyResources(Me.btnViewDoc, "btnViewDoc")
        Me.btnViewDoc.Name = "btnViewDoc"
        Me.btnViewDoc.UseVisualStyleBackColor = True
        '
        'btnViewImg
        '
        resources.ApplyResources(Me.btnViewImg, "btnViewImg")
        Me.btnViewImg.Name = "btnViewImg"
        Me.btnViewImg.UseVisualStyleBackColor = True
        '
        'frmNewManual
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.btnViewImg)
        Me.Controls.Add(Me.btnViewDoc)
        Me.Controls.Add(Me.btnScan)
        Me.Controls.Add(Me.pbVisitor)
        Me.Controls.Add(Me.btnPicture)
        Me.Controls.Add(Me.grpArrangement)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.grpBarcode)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpStatus)
        Me.Controls.Add(Me.grpCompany)
        Me.Controls.Add(Me.grpGroup)
        Me.Controls.Add(Me.grpInOut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewManual"
        Me.ShowInTaskbar = False
        Me.grpInOut.ResumeLayout(False)
        Me.grpInOut.PerformLayout()
        Me.grpGroup.ResumeLayout(False)
        Me.grpCompany.ResumeLayout(False)
        Me.grpStatus.ResumeLayout(False)
        Me.grpStatus.PerformLayout()
        CType(Me.pbOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBarcode.ResumeLayout(False)
        Me.grpBarcode.PerformLayout()
        CType(Me.VisitInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArrangement.ResumeLayout(False)
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpInOut As System.Windows.Forms.GroupBox
    Friend WithEvents dtOutDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOut As System.Windows.Forms.Label
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents dtInDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpGroup As System.Windows.Forms.GroupBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents grpCompany As System.Windows.Forms.GroupBox
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents pbPre As System.Windows.Forms.PictureBox
    Friend WithEvents optOut As System.Windows.Forms.RadioButton
    Friend WithEvents optIn As System.Windows.Forms.RadioButton
    Friend WithEvents optPre As System.Windows.Forms.RadioButton
    Friend WithEvents pbOut As System.Windows.Forms.PictureBox
    Friend WithEvents pbIn As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents dtOutTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtRegTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpBarcode As System.Windows.Forms.GroupBox
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents btntestBarcode As System.Windows.Forms.Button
    Friend WithEvents VisitInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents grpArrangement As System.Windows.Forms.GroupBox
    Friend WithEvents cboArrangement As System.Windows.Forms.ComboBox
    Friend WithEvents btnPicture As System.Windows.Forms.Button
    Friend WithEvents pbVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents btnScan As System.Windows.Forms.Button
    Friend WithEvents btnViewDoc As System.Windows.Forms.Button
    Friend WithEvents btnViewImg As System.Windows.Forms.Button
End Class
