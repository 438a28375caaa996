<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WelcomeBar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WelcomeBar))
        Me.lblWelcome = New System.Windows.Forms.Label
        Me.lblWelcomeHelp = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.Color.White
        Me.lblWelcome.Location = New System.Drawing.Point(45, 55)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(425, 55)
        Me.lblWelcome.TabIndex = 0
        Me.lblWelcome.Text = "Velkommen til oss!"
        '
        'lblWelcomeHelp
        '
        Me.lblWelcomeHelp.AutoSize = True
        Me.lblWelcomeHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeHelp.ForeColor = System.Drawing.Color.White
        Me.lblWelcomeHelp.Location = New System.Drawing.Point(50, 131)
        Me.lblWelcomeHelp.Name = "lblWelcomeHelp"
        Me.lblWelcomeHelp.Size = New System.Drawing.Size(661, 58)
        Me.lblWelcomeHelp.TabIndex = 1
        Me.lblWelcomeHelp.Text = "Vennligst fyll inn feltene under." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resepsjonesbetjeningen hjelper deg dersom du trenger d" & _
            "et."
        '
        'WelcomeBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.lblWelcomeHelp)
        Me.Controls.Add(Me.lblWelcome)
        Me.Name = "WelcomeBar"
        Me.Size = New System.Drawing.Size(745, 244)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents lblWelcomeHelp As System.Windows.Forms.Label

End Class
