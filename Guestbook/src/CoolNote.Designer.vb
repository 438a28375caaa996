<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolNote
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.HelpTextPanel = New Guestbook.CustomPanel()
        Me.txtCustomPanel = New Guestbook.CustomPanel()
        Me.txt = New System.Windows.Forms.RichTextBox()
        Me.HelpTextLabel = New System.Windows.Forms.Label()
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.HelpTextPanel.SuspendLayout()
        Me.txtCustomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpTextPanel
        '
        Me.HelpTextPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.HelpTextPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.HelpTextPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.HelpTextPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpTextPanel.BorderWidth = 2
        Me.HelpTextPanel.Checked = "False"
        Me.HelpTextPanel.Controls.Add(Me.txtCustomPanel)
        Me.HelpTextPanel.Controls.Add(Me.HelpTextLabel)
        Me.HelpTextPanel.Controls.Add(Me.TextLabel)
        Me.HelpTextPanel.Curvature = 25
        Me.HelpTextPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextPanel.GradientMode = Guestbook.LocalLinearGradientMode.Vertical
        Me.HelpTextPanel.Location = New System.Drawing.Point(0, 0)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(835, 260)
        Me.HelpTextPanel.TabIndex = 0
        '
        'txtCustomPanel
        '
        Me.txtCustomPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomPanel.BackColor = System.Drawing.Color.White
        Me.txtCustomPanel.BackColor2 = System.Drawing.Color.White
        Me.txtCustomPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.txtCustomPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomPanel.BorderWidth = 2
        Me.txtCustomPanel.Checked = "False"
        Me.txtCustomPanel.Controls.Add(Me.txt)
        Me.txtCustomPanel.Curvature = 12
        Me.txtCustomPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomPanel.Location = New System.Drawing.Point(56, 66)
        Me.txtCustomPanel.Name = "txtCustomPanel"
        Me.txtCustomPanel.Size = New System.Drawing.Size(727, 191)
        Me.txtCustomPanel.TabIndex = 2
        '
        'txt
        '
        Me.txt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.Location = New System.Drawing.Point(17, 6)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(693, 180)
        Me.txt.TabIndex = 0
        Me.txt.Text = ""
        '
        'HelpTextLabel
        '
        Me.HelpTextLabel.AutoSize = True
        Me.HelpTextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.HelpTextLabel.Location = New System.Drawing.Point(52, 43)
        Me.HelpTextLabel.Name = "HelpTextLabel"
        Me.HelpTextLabel.Size = New System.Drawing.Size(112, 20)
        Me.HelpTextLabel.TabIndex = 1
        Me.HelpTextLabel.Text = "og trykk Enter"
        '
        'TextLabel
        '
        Me.TextLabel.AutoSize = True
        Me.TextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextLabel.Location = New System.Drawing.Point(51, 14)
        Me.TextLabel.Name = "TextLabel"
        Me.TextLabel.Size = New System.Drawing.Size(160, 29)
        Me.TextLabel.TabIndex = 0
        Me.TextLabel.Text = "Hva heter du?"
        '
        'CoolNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Name = "CoolNote"
        Me.Size = New System.Drawing.Size(835, 260)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.txtCustomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents HelpTextLabel As System.Windows.Forms.Label
    Friend WithEvents TextLabel As System.Windows.Forms.Label
    Friend WithEvents txtCustomPanel As Guestbook.CustomPanel
    Friend WithEvents txt As System.Windows.Forms.RichTextBox
End Class
