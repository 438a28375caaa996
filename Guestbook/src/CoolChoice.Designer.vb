<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolChoice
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
        Me.HelpTextPanel = New Guestbook.CustomPanel
        Me.txtCustomPanel = New Guestbook.CustomPanel
        Me.btnScrollDown = New Guestbook.HoverGradientButton
        Me.btnScrollUp = New Guestbook.HoverGradientButton
        Me.pnlOuter = New System.Windows.Forms.Panel
        Me.lvChoice = New System.Windows.Forms.ListView
        Me.HelpTextLabel = New System.Windows.Forms.Label
        Me.TextLabel = New System.Windows.Forms.Label
        Me.HelpTextPanel.SuspendLayout()
        Me.txtCustomPanel.SuspendLayout()
        Me.pnlOuter.SuspendLayout()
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
        Me.HelpTextPanel.TabIndex = 1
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
        Me.txtCustomPanel.Controls.Add(Me.btnScrollDown)
        Me.txtCustomPanel.Controls.Add(Me.btnScrollUp)
        Me.txtCustomPanel.Controls.Add(Me.pnlOuter)
        Me.txtCustomPanel.Curvature = 12
        Me.txtCustomPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomPanel.Location = New System.Drawing.Point(42, 54)
        Me.txtCustomPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCustomPanel.Name = "txtCustomPanel"
        Me.txtCustomPanel.Size = New System.Drawing.Size(545, 155)
        Me.txtCustomPanel.TabIndex = 2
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
        Me.btnScrollDown.Location = New System.Drawing.Point(512, 106)
        Me.btnScrollDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnScrollDown.Name = "btnScrollDown"
        Me.btnScrollDown.SelectedColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.SelectedColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.SelectedHoverColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollDown.SelectedHoverColor2 = System.Drawing.Color.Transparent
        Me.btnScrollDown.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnScrollDown.Size = New System.Drawing.Size(34, 49)
        Me.btnScrollDown.TabIndex = 2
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
        Me.btnScrollUp.Location = New System.Drawing.Point(512, 0)
        Me.btnScrollUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnScrollUp.Name = "btnScrollUp"
        Me.btnScrollUp.SelectedColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.SelectedColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.SelectedHoverColor1 = System.Drawing.Color.Transparent
        Me.btnScrollUp.SelectedHoverColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btnScrollUp.ShortCutKey = System.Windows.Forms.Shortcut.None
        Me.btnScrollUp.Size = New System.Drawing.Size(34, 49)
        Me.btnScrollUp.TabIndex = 1
        '
        'pnlOuter
        '
        Me.pnlOuter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOuter.Controls.Add(Me.lvChoice)
        Me.pnlOuter.Location = New System.Drawing.Point(10, 11)
        Me.pnlOuter.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlOuter.Name = "pnlOuter"
        Me.pnlOuter.Size = New System.Drawing.Size(525, 130)
        Me.pnlOuter.TabIndex = 3
        '
        'lvChoice
        '
        Me.lvChoice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvChoice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvChoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvChoice.FullRowSelect = True
        Me.lvChoice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvChoice.HideSelection = False
        Me.lvChoice.LabelWrap = False
        Me.lvChoice.Location = New System.Drawing.Point(0, 0)
        Me.lvChoice.Margin = New System.Windows.Forms.Padding(2)
        Me.lvChoice.MultiSelect = False
        Me.lvChoice.Name = "lvChoice"
        Me.lvChoice.Scrollable = False
        Me.lvChoice.Size = New System.Drawing.Size(525, 130)
        Me.lvChoice.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvChoice.TabIndex = 0
        Me.lvChoice.UseCompatibleStateImageBehavior = False
        Me.lvChoice.View = System.Windows.Forms.View.Details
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
        'CoolChoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "CoolChoice"
        Me.Size = New System.Drawing.Size(626, 211)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.txtCustomPanel.ResumeLayout(False)
        Me.pnlOuter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents txtCustomPanel As Guestbook.CustomPanel
    Friend WithEvents HelpTextLabel As System.Windows.Forms.Label
    Friend WithEvents TextLabel As System.Windows.Forms.Label
    Friend WithEvents lvChoice As System.Windows.Forms.ListView
    Friend WithEvents btnScrollDown As HoverGradientButton
    Friend WithEvents btnScrollUp As HoverGradientButton
    Friend WithEvents pnlOuter As System.Windows.Forms.Panel

End Class
