<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolNDA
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
        Me.btnScrollUp = New Guestbook.HoverGradientButton()
        Me.btnScrollDown = New Guestbook.HoverGradientButton()
        Me.MsgPanel = New Guestbook.CustomPanel()
        Me.picNDA = New System.Windows.Forms.PictureBox()
        Me.rtbNDA = New System.Windows.Forms.RichTextBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.btnOK = New Guestbook.HoverGradientButton()
        Me.btnCancel = New Guestbook.HoverGradientButton()
        Me.HelpTextPanel.SuspendLayout()
        Me.MsgPanel.SuspendLayout()
        CType(Me.picNDA, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.HelpTextPanel.Controls.Add(Me.btnScrollUp)
        Me.HelpTextPanel.Controls.Add(Me.btnScrollDown)
        Me.HelpTextPanel.Controls.Add(Me.MsgPanel)
        Me.HelpTextPanel.Controls.Add(Me.lblText)
        Me.HelpTextPanel.Controls.Add(Me.btnOK)
        Me.HelpTextPanel.Controls.Add(Me.btnCancel)
        Me.HelpTextPanel.Curvature = 25
        Me.HelpTextPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextPanel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.HelpTextPanel.GradientMode = Guestbook.LocalLinearGradientMode.Vertical
        Me.HelpTextPanel.Location = New System.Drawing.Point(0, 0)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(835, 500)
        Me.HelpTextPanel.TabIndex = 8
        '
        'btnScrollUp
        '
        Me.btnScrollUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScrollUp.BackColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.BackgroundImage = My.Resources.Resources.uparrow
        Me.btnScrollUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnScrollUp.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollUp.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollUp.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollUp.ClickColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.Curvature = 12
        Me.btnScrollUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnScrollUp.HoverColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnScrollUp.Location = New System.Drawing.Point(720, 94)
        Me.btnScrollUp.Name = "btnScrollUp"
        Me.btnScrollUp.SelectedColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.SelectedHoverColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnScrollUp.Size = New System.Drawing.Size(45, 60)
        Me.btnScrollUp.TabIndex = 8
        '
        'btnScrollDown
        '
        Me.btnScrollDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScrollDown.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.BackColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.BackgroundImage = My.Resources.Resources.downarrow
        Me.btnScrollDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnScrollDown.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollDown.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollDown.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnScrollDown.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.ClickColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.Curvature = 12
        Me.btnScrollDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnScrollDown.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.HoverColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnScrollDown.Location = New System.Drawing.Point(720, 365)
        Me.btnScrollDown.Name = "btnScrollDown"
        Me.btnScrollDown.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.SelectedColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.SelectedHoverColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnScrollDown.Size = New System.Drawing.Size(45, 60)
        Me.btnScrollDown.TabIndex = 7
        '
        'MsgPanel
        '
        Me.MsgPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MsgPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MsgPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MsgPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.MsgPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MsgPanel.BorderWidth = 2
        Me.MsgPanel.Checked = "False"
        Me.MsgPanel.Controls.Add(Me.picNDA)
        Me.MsgPanel.Controls.Add(Me.rtbNDA)
        Me.MsgPanel.Curvature = 12
        Me.MsgPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgPanel.ForeColor = System.Drawing.Color.Black
        Me.MsgPanel.Location = New System.Drawing.Point(49, 94)
        Me.MsgPanel.Name = "MsgPanel"
        Me.MsgPanel.Size = New System.Drawing.Size(665, 331)
        Me.MsgPanel.TabIndex = 4
        '
        'picNDA
        '
        Me.picNDA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNDA.Location = New System.Drawing.Point(17, 11)
        Me.picNDA.Name = "picNDA"
        Me.picNDA.Size = New System.Drawing.Size(629, 317)
        Me.picNDA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picNDA.TabIndex = 8
        Me.picNDA.TabStop = False
        '
        'rtbNDA
        '
        Me.rtbNDA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbNDA.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rtbNDA.Location = New System.Drawing.Point(17, 11)
        Me.rtbNDA.Name = "rtbNDA"
        Me.rtbNDA.ReadOnly = True
        Me.rtbNDA.Size = New System.Drawing.Size(629, 308)
        Me.rtbNDA.TabIndex = 7
        Me.rtbNDA.Text = ""
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.lblText.ForeColor = System.Drawing.Color.White
        Me.lblText.Location = New System.Drawing.Point(44, 40)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(439, 29)
        Me.lblText.TabIndex = 4
        Me.lblText.Text = "Vennligst les og godta denne erklæring!"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnOK.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnOK.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnOK.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnOK.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnOK.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnOK.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnOK.Curvature = 12
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnOK.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnOK.Location = New System.Drawing.Point(559, 431)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnOK.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnOK.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnOK.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnOK.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnOK.Size = New System.Drawing.Size(155, 56)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Godta"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCancel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCancel.BorderHoverColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCancel.BorderNormalColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCancel.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.btnCancel.ClickColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCancel.ClickColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCancel.Curvature = 12
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCancel.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(49, 431)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCancel.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCancel.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnCancel.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnCancel.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnCancel.Size = New System.Drawing.Size(155, 56)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Avbryt"
        '
        'CoolNDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.Name = "CoolNDA"
        Me.Size = New System.Drawing.Size(835, 500)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.MsgPanel.ResumeLayout(False)
        CType(Me.picNDA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbNDA As System.Windows.Forms.RichTextBox
    Friend WithEvents btnOK As Guestbook.HoverGradientButton
    Friend WithEvents btnCancel As Guestbook.HoverGradientButton
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents MsgPanel As Guestbook.CustomPanel
    Friend WithEvents btnScrollDown As Guestbook.HoverGradientButton
    Friend WithEvents btnScrollUp As Guestbook.HoverGradientButton
    Friend WithEvents picNDA As System.Windows.Forms.PictureBox

End Class
