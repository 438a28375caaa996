<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetDateTime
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetDateTime))
        Me.pbStatusPre = New System.Windows.Forms.PictureBox()
        Me.pbStatusIn = New System.Windows.Forms.PictureBox()
        Me.pbStatusOut = New System.Windows.Forms.PictureBox()
        Me.chkPre = New System.Windows.Forms.CheckBox()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.chkOut = New System.Windows.Forms.CheckBox()
        Me.dtPreDate = New System.Windows.Forms.DateTimePicker()
        Me.dtInDate = New System.Windows.Forms.DateTimePicker()
        Me.dtOutDate = New System.Windows.Forms.DateTimePicker()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dtOutTime = New System.Windows.Forms.DateTimePicker()
        Me.dtInTime = New System.Windows.Forms.DateTimePicker()
        Me.dtPreTime = New System.Windows.Forms.DateTimePicker()
        CType(Me.pbStatusPre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStatusIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStatusOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbStatusPre
        '
        resources.ApplyResources(Me.pbStatusPre, "pbStatusPre")
        Me.pbStatusPre.Name = "pbStatusPre"
        Me.pbStatusPre.TabStop = False
        '
        'pbStatusIn
        '
        resources.ApplyResources(Me.pbStatusIn, "pbStatusIn")
        Me.pbStatusIn.Name = "pbStatusIn"
        Me.pbStatusIn.TabStop = False
        '
        'pbStatusOut
        '
        resources.ApplyResources(Me.pbStatusOut, "pbStatusOut")
        Me.pbStatusOut.Name = "pbStatusOut"
        Me.pbStatusOut.TabStop = False
        '
        'chkPre
        '
        resources.ApplyResources(Me.chkPre, "chkPre")
        Me.chkPre.Name = "chkPre"
        Me.chkPre.UseVisualStyleBackColor = True
        '
        'chkIn
        '
        resources.ApplyResources(Me.chkIn, "chkIn")
        Me.chkIn.Name = "chkIn"
        Me.chkIn.UseVisualStyleBackColor = True
        '
        'chkOut
        '
        resources.ApplyResources(Me.chkOut, "chkOut")
        Me.chkOut.Name = "chkOut"
        Me.chkOut.UseVisualStyleBackColor = True
        '
        'dtPreDate
        '
        resources.ApplyResources(Me.dtPreDate, "dtPreDate")
        Me.dtPreDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtPreDate.Name = "dtPreDate"
        '
        'dtInDate
        '
        resources.ApplyResources(Me.dtInDate, "dtInDate")
        Me.dtInDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInDate.Name = "dtInDate"
        '
        'dtOutDate
        '
        resources.ApplyResources(Me.dtOutDate, "dtOutDate")
        Me.dtOutDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtOutDate.Name = "dtOutDate"
        '
        'btnOk
        '
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Name = "btnOk"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dtOutTime
        '
        resources.ApplyResources(Me.dtOutTime, "dtOutTime")
        Me.dtOutTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOutTime.Name = "dtOutTime"
        Me.dtOutTime.ShowUpDown = True
        '
        'dtInTime
        '
        resources.ApplyResources(Me.dtInTime, "dtInTime")
        Me.dtInTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtInTime.Name = "dtInTime"
        Me.dtInTime.ShowUpDown = True
        '
        'dtPreTime
        '
        resources.ApplyResources(Me.dtPreTime, "dtPreTime")
        Me.dtPreTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtPreTime.Name = "dtPreTime"
        Me.dtPreTime.ShowUpDown = True
        '
        'frmSetDateTime
        '
        Me.AcceptButton = Me.btnOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.dtOutTime)
        Me.Controls.Add(Me.dtInTime)
        Me.Controls.Add(Me.dtPreTime)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.dtOutDate)
        Me.Controls.Add(Me.dtInDate)
        Me.Controls.Add(Me.dtPreDate)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.chkPre)
        Me.Controls.Add(Me.pbStatusOut)
        Me.Controls.Add(Me.pbStatusIn)
        Me.Controls.Add(Me.pbStatusPre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetDateTime"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.pbStatusPre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStatusIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStatusOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pbStatusPre As System.Windows.Forms.PictureBox
    Friend WithEvents pbStatusIn As System.Windows.Forms.PictureBox
    Friend WithEvents pbStatusOut As System.Windows.Forms.PictureBox
    Friend WithEvents chkPre As System.Windows.Forms.CheckBox
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents dtPreDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOutDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtOutTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtPreTime As System.Windows.Forms.DateTimePicker
End Class
