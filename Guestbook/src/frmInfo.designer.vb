<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.lblInstructionText = New System.Windows.Forms.Label()
        Me.lblWelcomeText = New System.Windows.Forms.Label()
        Me.CoolTopPictureBox = New System.Windows.Forms.PictureBox()
        Me.tmrInfoBarcode = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPeronalMessage = New System.Windows.Forms.Timer(Me.components)
        Me.tmrInfoMessage = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.tmrScroll = New System.Windows.Forms.Timer(Me.components)
        Me.hbbBottom = New Guestbook.HoverButtonBand()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.lblLink = New System.Windows.Forms.Label()
        CType(Me.CoolTopPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.hbbBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblInstructionText
        '
        Me.lblInstructionText.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblInstructionText.AutoSize = True
        Me.lblInstructionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructionText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInstructionText.Location = New System.Drawing.Point(111, 114)
        Me.lblInstructionText.Name = "lblInstructionText"
        Me.lblInstructionText.Size = New System.Drawing.Size(531, 48)
        Me.lblInstructionText.TabIndex = 2
        Me.lblInstructionText.Text = "Vennligst fyll ut feltene nedenfor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resepsjonsbetjeningen veileder deg ders" & _
            "om du trenger hjelp!"
        '
        'lblWelcomeText
        '
        Me.lblWelcomeText.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWelcomeText.AutoSize = True
        Me.lblWelcomeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblWelcomeText.Location = New System.Drawing.Point(103, 41)
        Me.lblWelcomeText.Name = "lblWelcomeText"
        Me.lblWelcomeText.Size = New System.Drawing.Size(360, 44)
        Me.lblWelcomeText.TabIndex = 1
        Me.lblWelcomeText.Text = "Velkommen til oss!"
        '
        'CoolTopPictureBox
        '
        Me.CoolTopPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoolTopPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.CoolTopPictureBox.Name = "CoolTopPictureBox"
        Me.CoolTopPictureBox.Size = New System.Drawing.Size(1024, 213)
        Me.CoolTopPictureBox.TabIndex = 0
        Me.CoolTopPictureBox.TabStop = False
        '
        'tmrInfoBarcode
        '
        '
        'tmrPeronalMessage
        '
        Me.tmrPeronalMessage.Interval = 1000
        '
        'tmrInfoMessage
        '
        Me.tmrInfoMessage.Interval = 1000
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.lblInstructionText)
        Me.pnlTop.Controls.Add(Me.lblWelcomeText)
        Me.pnlTop.Controls.Add(Me.CoolTopPictureBox)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1024, 213)
        Me.pnlTop.TabIndex = 10
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblInfo)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1024, 768)
        Me.pnlMain.TabIndex = 11
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(113, 244)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(791, 415)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Velkommen"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrScroll
        '
        '
        'hbbBottom
        '
        Me.hbbBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.hbbBottom.BackColor1 = System.Drawing.Color.Transparent
        Me.hbbBottom.BackColor2 = System.Drawing.Color.Transparent
        Me.hbbBottom.Controls.Add(Me.lblCopyRight)
        Me.hbbBottom.Controls.Add(Me.lblLink)
        Me.hbbBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hbbBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hbbBottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.hbbBottom.Location = New System.Drawing.Point(0, 721)
        Me.hbbBottom.Name = "hbbBottom"
        Me.hbbBottom.Size = New System.Drawing.Size(1024, 47)
        Me.hbbBottom.TabIndex = 0
        Me.hbbBottom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCopyRight
        '
        Me.lblCopyRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.Location = New System.Drawing.Point(12, 13)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(140, 20)
        Me.lblCopyRight.TabIndex = 1
        Me.lblCopyRight.Text = "© Example Systems"
        '
        'lblLink
        '
        Me.lblLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLink.AutoSize = True
        Me.lblLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLink.Location = New System.Drawing.Point(827, 13)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(149, 20)
        Me.lblLink.TabIndex = 0
        Me.lblLink.Text = "www.visitorlog.example"
        '
        'frmInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.hbbBottom)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Info"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.CoolTopPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.hbbBottom.ResumeLayout(False)
        Me.hbbBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrInfoBarcode As System.Windows.Forms.Timer
    Friend WithEvents hbbBottom As Guestbook.HoverButtonBand
    Friend WithEvents tmrPeronalMessage As System.Windows.Forms.Timer
    Friend WithEvents tmrInfoMessage As System.Windows.Forms.Timer
    Friend WithEvents CoolTopPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lblInstructionText As System.Windows.Forms.Label
    Friend WithEvents lblWelcomeText As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents tmrScroll As System.Windows.Forms.Timer
End Class
