<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelDesigner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabelDesigner))
        Me.pgField = New System.Windows.Forms.PropertyGrid
        Me.cpLabel = New Guestbook.CustomPanel
        Me.lbFields = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'pgField
        '
        Me.pgField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgField.Location = New System.Drawing.Point(652, 45)
        Me.pgField.Name = "pgField"
        Me.pgField.Size = New System.Drawing.Size(196, 338)
        Me.pgField.TabIndex = 55
        '
        'cpLabel
        '
        Me.cpLabel.AllowDrop = True
        Me.cpLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cpLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpLabel.Checked = "False"
        Me.cpLabel.Curvature = 12
        Me.cpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.cpLabel.Location = New System.Drawing.Point(185, 45)
        Me.cpLabel.Name = "cpLabel"
        Me.cpLabel.Size = New System.Drawing.Size(461, 205)
        Me.cpLabel.TabIndex = 54
        '
        'lbFields
        '
        Me.lbFields.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbFields.FormattingEnabled = True
        Me.lbFields.Items.AddRange(New Object() {"Strekkode", "Navn", "Firma", "Telefon"})
        Me.lbFields.Location = New System.Drawing.Point(12, 45)
        Me.lbFields.Name = "lbFields"
        Me.lbFields.Size = New System.Drawing.Size(167, 342)
        Me.lbFields.TabIndex = 56
        '
        'frmLabelDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 395)
        Me.Controls.Add(Me.lbFields)
        Me.Controls.Add(Me.pgField)
        Me.Controls.Add(Me.cpLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLabelDesigner"
        Me.Text = "Etikett designer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cpLabel As CustomPanel
    Friend WithEvents pgField As System.Windows.Forms.PropertyGrid
    Friend WithEvents lbFields As System.Windows.Forms.ListBox

End Class
