<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolQuest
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
        Me.YesButton = New Guestbook.HoverGradientButton()
        Me.NoButton = New Guestbook.HoverGradientButton()
        Me.QuestPanel = New Guestbook.CustomPanel()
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
        Me.HelpTextPanel.Controls.Add(Me.YesButton)
        Me.HelpTextPanel.Controls.Add(Me.NoButton)
        Me.HelpTextPanel.Controls.Add(Me.QuestPanel)
        Me.HelpTextPanel.Curvature = 25
        Me.HelpTextPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextPanel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.HelpTextPanel.GradientMode = Guestbook.LocalLinearGradientMode.Vertical
        Me.HelpTextPanel.Location = New System.Drawing.Point(0, 0)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(839, 262)
        Me.HelpTextPanel.TabIndex = 0
        '
        'YesButton
        '
        Me.YesButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.YesButton.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YesButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.YesButton.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.YesButton.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.YesButton.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.YesButton.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YesButton.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.YesButton.Curvature = 12
        Me.YesButton.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.YesButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YesButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.YesButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YesButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.YesButton.Location = New System.Drawing.Point(263, 185)
        Me.YesButton.Name = "YesButton"
        Me.YesButton.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YesButton.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.YesButton.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YesButton.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.YesButton.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.YesButton.Size = New System.Drawing.Size(154, 50)
        Me.YesButton.TabIndex = 2
        Me.YesButton.Text = "Ja"
        '
        'NoButton
        '
        Me.NoButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.NoButton.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NoButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NoButton.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.NoButton.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.NoButton.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.NoButton.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NoButton.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NoButton.Curvature = 12
        Me.NoButton.DialogResult = System.Windows.Forms.DialogResult.No
        Me.NoButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoButton.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.NoButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NoButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NoButton.Location = New System.Drawing.Point(423, 185)
        Me.NoButton.Name = "NoButton"
        Me.NoButton.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NoButton.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NoButton.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.NoButton.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.NoButton.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.NoButton.Size = New System.Drawing.Size(154, 50)
        Me.NoButton.TabIndex = 3
        Me.NoButton.Text = "Nei"
        '
        'QuestPanel
        '
        Me.QuestPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuestPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QuestPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QuestPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.QuestPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QuestPanel.BorderWidth = 2
        Me.QuestPanel.Checked = "False"
        Me.QuestPanel.Curvature = 12
        Me.QuestPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuestPanel.ForeColor = System.Drawing.Color.Black
        Me.QuestPanel.Location = New System.Drawing.Point(49, 14)
        Me.QuestPanel.Name = "QuestPanel"
        Me.QuestPanel.Size = New System.Drawing.Size(741, 165)
        Me.QuestPanel.TabIndex = 4
        Me.QuestPanel.Text = "Har du vært i kontakt med husdyr eller produkter i løpet av de 3 siste dagene?"
        '
        'CoolQuest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Name = "CoolQuest"
        Me.Size = New System.Drawing.Size(839, 262)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents YesButton As Guestbook.HoverGradientButton
    Friend WithEvents NoButton As Guestbook.HoverGradientButton
    Friend WithEvents QuestPanel As Guestbook.CustomPanel
End Class
