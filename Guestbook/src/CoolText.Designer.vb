<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolText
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
        Me.DefaultLabel = New System.Windows.Forms.Label()
        Me.txt = New System.Windows.Forms.TextBox()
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
        Me.HelpTextPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(626, 211)
        Me.HelpTextPanel.TabIndex = 0
        '
        'txtCustomPanel
        '
        Me.txtCustomPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomPanel.BackColor = System.Drawing.Color.White
        Me.txtCustomPanel.BackColor2 = System.Drawing.Color.White
        Me.txtCustomPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.txtCustomPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomPanel.BorderWidth = 2
        Me.txtCustomPanel.Checked = "False"
        Me.txtCustomPanel.Controls.Add(Me.DefaultLabel)
        Me.txtCustomPanel.Controls.Add(Me.txt)
        Me.txtCustomPanel.Curvature = 12
        Me.txtCustomPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomPanel.Location = New System.Drawing.Point(42, 73)
        Me.txtCustomPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCustomPanel.Name = "txtCustomPanel"
        Me.txtCustomPanel.Size = New System.Drawing.Size(545, 45)
        Me.txtCustomPanel.TabIndex = 2
        '
        'DefaultLabel
        '
        Me.DefaultLabel.AutoSize = True
        Me.DefaultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultLabel.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DefaultLabel.Location = New System.Drawing.Point(19, 14)
        Me.DefaultLabel.Name = "DefaultLabel"
        Me.DefaultLabel.Size = New System.Drawing.Size(49, 16)
        Me.DefaultLabel.TabIndex = 1
        Me.DefaultLabel.Text = "Label1"
        '
        'txt
        '
        Me.txt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.HideSelection = False
        Me.txt.Location = New System.Drawing.Point(10, 13)
        Me.txt.Margin = New System.Windows.Forms.Padding(2)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(524, 19)
        Me.txt.TabIndex = 0
        '
        'HelpTextLabel
        '
        Me.HelpTextLabel.AutoSize = True
        Me.HelpTextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.HelpTextLabel.Location = New System.Drawing.Point(39, 35)
        Me.HelpTextLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.HelpTextLabel.Name = "HelpTextLabel"
        Me.HelpTextLabel.Size = New System.Drawing.Size(96, 17)
        Me.HelpTextLabel.TabIndex = 1
        Me.HelpTextLabel.Text = "og trykk Enter"
        '
        'TextLabel
        '
        Me.TextLabel.AutoSize = True
        Me.TextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextLabel.Location = New System.Drawing.Point(38, 11)
        Me.TextLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TextLabel.Name = "TextLabel"
        Me.TextLabel.Size = New System.Drawing.Size(128, 24)
        Me.TextLabel.TabIndex = 0
        Me.TextLabel.Text = "Hva heter du?"
        '
        'CoolText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "CoolText"
        Me.Size = New System.Drawing.Size(626, 211)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.txtCustomPanel.ResumeLayout(False)
        Me.txtCustomPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents HelpTextLabel As System.Windows.Forms.Label
    Friend WithEvents TextLabel As System.Windows.Forms.Label
    Friend WithEvents txtCustomPanel As Guestbook.CustomPanel
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents DefaultLabel As System.Windows.Forms.Label

End Class
