<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolMessage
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
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.MsgPanel = New Guestbook.CustomPanel()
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
        Me.HelpTextPanel.Controls.Add(Me.lblMessage)
        Me.HelpTextPanel.Controls.Add(Me.MsgPanel)
        Me.HelpTextPanel.Curvature = 25
        Me.HelpTextPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTextPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextPanel.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.HelpTextPanel.GradientMode = Guestbook.LocalLinearGradientMode.Vertical
        Me.HelpTextPanel.Location = New System.Drawing.Point(0, 0)
        Me.HelpTextPanel.Name = "HelpTextPanel"
        Me.HelpTextPanel.Size = New System.Drawing.Size(835, 260)
        Me.HelpTextPanel.TabIndex = 1
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(241, 202)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(545, 32)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.Text = "This message will dissapear in % seconds"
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
        Me.MsgPanel.Curvature = 12
        Me.MsgPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgPanel.ForeColor = System.Drawing.Color.Black
        Me.MsgPanel.Location = New System.Drawing.Point(49, 14)
        Me.MsgPanel.Name = "MsgPanel"
        Me.MsgPanel.Size = New System.Drawing.Size(737, 185)
        Me.MsgPanel.TabIndex = 4
        Me.MsgPanel.Text = "An error occured. Please correct it and try again!"
        '
        'CoolMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.HelpTextPanel)
        Me.DoubleBuffered = True
        Me.Name = "CoolMessage"
        Me.Size = New System.Drawing.Size(835, 260)
        Me.HelpTextPanel.ResumeLayout(False)
        Me.HelpTextPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpTextPanel As Guestbook.CustomPanel
    Friend WithEvents MsgPanel As Guestbook.CustomPanel
    Friend WithEvents lblMessage As System.Windows.Forms.Label

End Class
