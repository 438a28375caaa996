<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarcodeResult
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents tmrMessage As System.Windows.Forms.Timer
    Public WithEvents imgError As System.Windows.Forms.PictureBox
    Public WithEvents imgOut As System.Windows.Forms.PictureBox
    Public WithEvents imgIn As System.Windows.Forms.PictureBox
    Public WithEvents lblMessageTimer As System.Windows.Forms.Label
    Public WithEvents lblMessageText As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarcodeResult))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.tmrMessage = New System.Windows.Forms.Timer(Me.components)
Me.imgError = New System.Windows.Forms.PictureBox
Me.imgOut = New System.Windows.Forms.PictureBox
Me.imgIn = New System.Windows.Forms.PictureBox
Me.lblMessageTimer = New System.Windows.Forms.Label
Me.lblMessageText = New System.Windows.Forms.Label
Me.btnOk = New System.Windows.Forms.Button
CType(Me.imgError, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgOut, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.imgIn, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'tmrMessage
'
Me.tmrMessage.Interval = 1000
'
'imgError
'
resources.ApplyResources(Me.imgError, "imgError")
Me.imgError.Cursor = System.Windows.Forms.Cursors.Default
Me.imgError.Image = My.Resources.Resources.Faile
Me.imgError.Name = "imgError"
Me.imgError.TabStop = False
Me.ToolTip1.SetToolTip(Me.imgError, resources.GetString("imgError.ToolTip"))
'
'imgOut
'
resources.ApplyResources(Me.imgOut, "imgOut")
Me.imgOut.Cursor = System.Windows.Forms.Cursors.Default
Me.imgOut.Image = My.Resources.Resources.Ute
Me.imgOut.Name = "imgOut"
Me.imgOut.TabStop = False
Me.ToolTip1.SetToolTip(Me.imgOut, resources.GetString("imgOut.ToolTip"))
'
'imgIn
'
resources.ApplyResources(Me.imgIn, "imgIn")
Me.imgIn.Cursor = System.Windows.Forms.Cursors.Default
Me.imgIn.Image = My.Resources.Resources.Inne
Me.imgIn.Name = "imgIn"
Me.imgIn.TabStop = False
Me.ToolTip1.SetToolTip(Me.imgIn, resources.GetString("imgIn.ToolTip"))
'
'lblMessageTimer
'
resources.ApplyResources(Me.lblMessageTimer, "lblMessageTimer")
Me.lblMessageTimer.BackColor = System.Drawing.Color.Transparent
Me.lblMessageTimer.Cursor = System.Windows.Forms.Cursors.Default
Me.lblMessageTimer.ForeColor = System.Drawing.Color.Black
Me.lblMessageTimer.Name = "lblMessageTimer"
Me.lblMessageTimer.Tag = "(This message disappears in % seconds)"
Me.ToolTip1.SetToolTip(Me.lblMessageTimer, resources.GetString("lblMessageTimer.ToolTip"))
'
'lblMessageText
'
resources.ApplyResources(Me.lblMessageText, "lblMessageText")
Me.lblMessageText.BackColor = System.Drawing.Color.Transparent
Me.lblMessageText.Cursor = System.Windows.Forms.Cursors.Default
Me.lblMessageText.ForeColor = System.Drawing.Color.Black
Me.lblMessageText.Name = "lblMessageText"
Me.ToolTip1.SetToolTip(Me.lblMessageText, resources.GetString("lblMessageText.ToolTip"))
'
'btnOk
'
resources.ApplyResources(Me.btnOk, "btnOk")
Me.btnOk.Name = "btnOk"
Me.ToolTip1.SetToolTip(Me.btnOk, resources.GetString("btnOk.ToolTip"))
Me.btnOk.UseVisualStyleBackColor = True
'
'frmBarcodeResult
'
resources.ApplyResources(Me, "$this")
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.Controls.Add(Me.btnOk)
Me.Controls.Add(Me.imgError)
Me.Controls.Add(Me.imgOut)
Me.Controls.Add(Me.imgIn)
Me.Controls.Add(Me.lblMessageTimer)
Me.Controls.Add(Me.lblMessageText)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.KeyPreview = True
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmBarcodeResult"
Me.ShowInTaskbar = False
Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
Me.TopMost = True
CType(Me.imgError, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgOut, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.imgIn, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
#End Region
End Class
