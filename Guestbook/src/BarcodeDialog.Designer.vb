<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodeDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcodeDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.cboBarcodeType = New System.Windows.Forms.ComboBox
        Me.txtBarcodeHeight = New System.Windows.Forms.TextBox
        Me.txtBarcodeWidth = New System.Windows.Forms.TextBox
        Me.lblType = New System.Windows.Forms.Label
        Me.lblHeight = New System.Windows.Forms.Label
        Me.lblWidth = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'cboBarcodeType
        '
        resources.ApplyResources(Me.cboBarcodeType, "cboBarcodeType")
        Me.cboBarcodeType.FormattingEnabled = True
        Me.cboBarcodeType.Items.AddRange(New Object() {resources.GetString("cboBarcodeType.Items"), resources.GetString("cboBarcodeType.Items1"), resources.GetString("cboBarcodeType.Items2"), resources.GetString("cboBarcodeType.Items3"), resources.GetString("cboBarcodeType.Items4"), resources.GetString("cboBarcodeType.Items5"), resources.GetString("cboBarcodeType.Items6"), resources.GetString("cboBarcodeType.Items7"), resources.GetString("cboBarcodeType.Items8"), resources.GetString("cboBarcodeType.Items9"), resources.GetString("cboBarcodeType.Items10"), resources.GetString("cboBarcodeType.Items11"), resources.GetString("cboBarcodeType.Items12"), resources.GetString("cboBarcodeType.Items13"), resources.GetString("cboBarcodeType.Items14"), resources.GetString("cboBarcodeType.Items15"), resources.GetString("cboBarcodeType.Items16"), resources.GetString("cboBarcodeType.Items17"), resources.GetString("cboBarcodeType.Items18"), resources.GetString("cboBarcodeType.Items19"), resources.GetString("cboBarcodeType.Items20"), resources.GetString("cboBarcodeType.Items21"), resources.GetString("cboBarcodeType.Items22")})
        Me.cboBarcodeType.Name = "cboBarcodeType"
        '
        'txtBarcodeHeight
        '
        resources.ApplyResources(Me.txtBarcodeHeight, "txtBarcodeHeight")
        Me.txtBarcodeHeight.Name = "txtBarcodeHeight"
        '
        'txtBarcodeWidth
        '
        resources.ApplyResources(Me.txtBarcodeWidth, "txtBarcodeWidth")
        Me.txtBarcodeWidth.Name = "txtBarcodeWidth"
        '
        'lblType
        '
        resources.ApplyResources(Me.lblType, "lblType")
        Me.lblType.Name = "lblType"
        '
        'lblHeight
        '
        resources.ApplyResources(Me.lblHeight, "lblHeight")
        Me.lblHeight.Name = "lblHeight"
        '
        'lblWidth
        '
        resources.ApplyResources(Me.lblWidth, "lblWidth")
        Me.lblWidth.Name = "lblWidth"
        '
        'BarcodeDialog
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.txtBarcodeWidth)
        Me.Controls.Add(Me.txtBarcodeHeight)
        Me.Controls.Add(Me.cboBarcodeType)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BarcodeDialog"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents cboBarcodeType As System.Windows.Forms.ComboBox
    Friend WithEvents txtBarcodeHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcodeWidth As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label

End Class
