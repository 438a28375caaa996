<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolTextBox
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
        Me.FieldText = New System.Windows.Forms.TextBox()
        Me.FieldLabel = New System.Windows.Forms.Label()
        Me.DefaultLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'FieldText
        '
        Me.FieldText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FieldText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldText.Location = New System.Drawing.Point(125, 0)
        Me.FieldText.Name = "FieldText"
        Me.FieldText.Size = New System.Drawing.Size(175, 24)
        Me.FieldText.TabIndex = 0
        '
        'FieldLabel
        '
        Me.FieldLabel.AutoSize = True
        Me.FieldLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldLabel.Location = New System.Drawing.Point(3, 3)
        Me.FieldLabel.Name = "FieldLabel"
        Me.FieldLabel.Size = New System.Drawing.Size(51, 18)
        Me.FieldLabel.TabIndex = 1
        Me.FieldLabel.Text = "Label1"
        '
        'DefaultLabel
        '
        Me.DefaultLabel.AutoSize = True
        Me.DefaultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultLabel.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DefaultLabel.Location = New System.Drawing.Point(131, 4)
        Me.DefaultLabel.Name = "DefaultLabel"
        Me.DefaultLabel.Size = New System.Drawing.Size(59, 16)
        Me.DefaultLabel.TabIndex = 2
        Me.DefaultLabel.Text = "Help me"
        '
        'CoolTextBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.DefaultLabel)
        Me.Controls.Add(Me.FieldLabel)
        Me.Controls.Add(Me.FieldText)
        Me.Name = "CoolTextBox"
        Me.Size = New System.Drawing.Size(300, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FieldText As System.Windows.Forms.TextBox
    Friend WithEvents FieldLabel As System.Windows.Forms.Label
    Friend WithEvents DefaultLabel As System.Windows.Forms.Label

End Class
