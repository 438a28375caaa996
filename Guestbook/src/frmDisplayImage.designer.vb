<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayImage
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
        Me.pbVisitor = New System.Windows.Forms.PictureBox
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbVisitor
        '
        Me.pbVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbVisitor.Location = New System.Drawing.Point(0, 0)
        Me.pbVisitor.Name = "pbVisitor"
        Me.pbVisitor.Size = New System.Drawing.Size(339, 214)
        Me.pbVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbVisitor.TabIndex = 0
        Me.pbVisitor.TabStop = False
        '
        'frmDisplayImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 214)
        Me.Controls.Add(Me.pbVisitor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisplayImage"
        Me.Opacity = 0.7
        Me.Text = "frmDisplayImage"
        CType(Me.pbVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbVisitor As System.Windows.Forms.PictureBox
End Class
