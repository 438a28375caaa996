<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subfrmLanguage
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
        Me.lstLanguages = New System.Windows.Forms.ListBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.chkInUse = New System.Windows.Forms.CheckBox
        Me.dgvTexts = New System.Windows.Forms.DataGridView
        Me.colCaption = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        CType(Me.dgvTexts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstLanguages
        '
        Me.lstLanguages.IntegralHeight = False
        Me.lstLanguages.Location = New System.Drawing.Point(12, 12)
        Me.lstLanguages.Name = "lstLanguages"
        Me.lstLanguages.Size = New System.Drawing.Size(160, 329)
        Me.lstLanguages.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 347)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(77, 25)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Legg til..."
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(95, 347)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(77, 25)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Slett"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'chkInUse
        '
        Me.chkInUse.Location = New System.Drawing.Point(190, 12)
        Me.chkInUse.Name = "chkInUse"
        Me.chkInUse.Size = New System.Drawing.Size(150, 20)
        Me.chkInUse.TabIndex = 3
        Me.chkInUse.Text = "I bruk på kiosken"
        Me.chkInUse.UseVisualStyleBackColor = True
        '
        'dgvTexts
        '
        Me.dgvTexts.AllowUserToAddRows = False
        Me.dgvTexts.AllowUserToDeleteRows = False
        Me.dgvTexts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCaption, Me.colText})
        Me.dgvTexts.Location = New System.Drawing.Point(190, 38)
        Me.dgvTexts.Name = "dgvTexts"
        Me.dgvTexts.RowHeadersVisible = False
        Me.dgvTexts.Size = New System.Drawing.Size(500, 303)
        Me.dgvTexts.TabIndex = 4
        '
        'colCaption
        '
        Me.colCaption.HeaderText = "Tekst"
        Me.colCaption.Name = "colCaption"
        Me.colCaption.ReadOnly = True
        Me.colCaption.Width = 160
        '
        'colText
        '
        Me.colText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colText.HeaderText = "Verdi"
        Me.colText.Name = "colText"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(615, 347)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Lagre"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'subfrmLanguage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dgvTexts)
        Me.Controls.Add(Me.chkInUse)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lstLanguages)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "subfrmLanguage"
        Me.ShowInTaskbar = False
        Me.Text = "Språk"
        CType(Me.dgvTexts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstLanguages As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkInUse As System.Windows.Forms.CheckBox
    Friend WithEvents dgvTexts As System.Windows.Forms.DataGridView
    Friend WithEvents colCaption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button

End Class
