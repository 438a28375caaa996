<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolForm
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
        Me.ControlPanel = New Guestbook.CustomPanel()
        Me.HelpTextLabel = New System.Windows.Forms.Label()
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.AcceptButton = New Guestbook.HoverGradientButton()
        Me.CancelButton = New Guestbook.HoverGradientButton()
        Me.HelpTextPanel.SuspendLayout()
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
        Me.HelpTextPanel.Controls.Add(Me.AcceptButton)
        Me.HelpTextPanel.Controls.Add(Me.CancelButton)
        Me.HelpTextPanel.Controls.Add(Me.ControlPanel)
        Me.HelpTextPanel.Controls.Add(Me.HelpTextLabel)
        Me.HelpTextPanel.Controls.Add(Me.TextLabel)
        Me.HelpTextPanel.Curvature = 25
        Me.HelpTextPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextPanel.GradientMode = Guestbook.LocalLinearGradientMode.Vertical
        Me.HelpTextPanel.Location = New System.Drawing.Point(0, 0)
        Me.HelpTextPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(889, 470)
        Me.HelpTextPanel.TabIndex = 0
        '
        'ControlPanel
        '
        Me.ControlPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ControlPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ControlPanel.BorderWidth = 2
        Me.ControlPanel.Checked = "False"
        Me.ControlPanel.Curvature = 12
        Me.ControlPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlPanel.Location = New System.Drawing.Point(42, 80)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(807, 300)
        Me.ControlPanel.TabIndex = 2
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
        'AcceptButton
        '
        Me.AcceptButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AcceptButton.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AcceptButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AcceptButton.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.AcceptButton.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.AcceptButton.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.AcceptButton.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AcceptButton.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AcceptButton.Curvature = 12
        Me.AcceptButton.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.AcceptButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.AcceptButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AcceptButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AcceptButton.Location = New System.Drawing.Point(733, 399)
        Me.AcceptButton.Margin = New System.Windows.Forms.Padding(2)
        Me.AcceptButton.Name = "AcceptButton"
        Me.AcceptButton.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AcceptButton.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AcceptButton.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AcceptButton.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AcceptButton.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.AcceptButton.Size = New System.Drawing.Size(116, 41)
        Me.AcceptButton.TabIndex = 4
        Me.AcceptButton.Text = "Registrer"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CancelButton.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CancelButton.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.CancelButton.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.CancelButton.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.CancelButton.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CancelButton.Curvature = 12
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.No
        Me.CancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CancelButton.Location = New System.Drawing.Point(613, 399)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(2)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CancelButton.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CancelButton.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.CancelButton.Size = New System.Drawing.Size(116, 41)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Avbryt"
        '
        'CoolForm
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "CoolForm"
        Me.Size = New System.Drawing.Size(889, 470)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents HelpTextLabel As System.Windows.Forms.Label
    Friend WithEvents TextLabel As System.Windows.Forms.Label
    Friend WithEvents ControlPanel As Guestbook.CustomPanel
    Friend WithEvents AcceptButton As HoverGradientButton
    Friend WithEvents CancelButton As HoverGradientButton
End Class
