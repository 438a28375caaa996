<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolScannedImage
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
        Me.pnlImage = New System.Windows.Forms.Panel()
        Me.pbVisitor = New System.Windows.Forms.PictureBox()
        Me.btnReset = New Guestbook.HoverGradientButton()
        Me.btnCapture = New Guestbook.HoverGradientButton()
        Me.lblHelpText = New System.Windows.Forms.Label()
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.HelpTextPanel.SuspendLayout()
        Me.pnlImage.SuspendLayout()
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.HelpTextPanel.Controls.Add(Me.pnlImage)
        Me.HelpTextPanel.Controls.Add(Me.btnReset)
        Me.HelpTextPanel.Controls.Add(Me.btnCapture)
        Me.HelpTextPanel.Controls.Add(Me.lblHelpText)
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
        'pnlImage
        '
        Me.pnlImage.AutoScroll = True
        Me.pnlImage.Controls.Add(Me.pbVisitor)
        Me.pnlImage.Location = New System.Drawing.Point(23, 24)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(354, 202)
        Me.pnlImage.TabIndex = 5
        '
        'pbVisitor
        '
        Me.pbVisitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVisitor.Location = New System.Drawing.Point(3, 13)
        Me.pbVisitor.Name = "pbVisitor"
        Me.pbVisitor.Size = New System.Drawing.Size(326, 450)
        Me.pbVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbVisitor.TabIndex = 0
        Me.pbVisitor.TabStop = False
        '
        'btnReset
        '
        Me.btnReset.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnReset.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnReset.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnReset.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnReset.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnReset.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnReset.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnReset.Curvature = 12
        Me.btnReset.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.btnReset.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnReset.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnReset.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnReset.Location = New System.Drawing.Point(548, 176)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnReset.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnReset.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnReset.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnReset.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnReset.Size = New System.Drawing.Size(154, 50)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Oppfrisk"
        Me.btnReset.Visible = False
        '
        'btnCapture
        '
        Me.btnCapture.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCapture.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCapture.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCapture.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCapture.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCapture.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCapture.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCapture.Curvature = 12
        Me.btnCapture.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.btnCapture.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnCapture.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCapture.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCapture.Location = New System.Drawing.Point(388, 176)
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCapture.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCapture.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCapture.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCapture.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnCapture.Size = New System.Drawing.Size(154, 50)
        Me.btnCapture.TabIndex = 3
        Me.btnCapture.Text = "Scan"
        '
        'lblHelpText
        '
        Me.lblHelpText.AutoSize = True
        Me.lblHelpText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.lblHelpText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lblHelpText.Location = New System.Drawing.Point(385, 108)
        Me.lblHelpText.Name = "lblHelpText"
        Me.lblHelpText.Size = New System.Drawing.Size(398, 40)
        Me.lblHelpText.TabIndex = 2
        Me.lblHelpText.Text = "Legg passet på scanneren og klikk deretter på scan." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klikk neste eller enter."
        '
        'TextLabel
        '
        Me.TextLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.TextLabel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextLabel.Location = New System.Drawing.Point(383, 24)
        Me.TextLabel.Name = "TextLabel"
        Me.TextLabel.Size = New System.Drawing.Size(433, 84)
        Me.TextLabel.TabIndex = 1
        Me.TextLabel.Text = "Scan passet ditt"
        '
        'CoolScannedImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.Name = "CoolScannedImage"
        Me.Size = New System.Drawing.Size(835, 260)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.pnlImage.ResumeLayout(False)
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents pbVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents TextLabel As System.Windows.Forms.Label
    Friend WithEvents lblHelpText As System.Windows.Forms.Label
    Friend WithEvents btnCapture As Guestbook.HoverGradientButton
    Friend WithEvents btnReset As Guestbook.HoverGradientButton
    Friend WithEvents pnlImage As System.Windows.Forms.Panel

End Class
