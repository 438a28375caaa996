<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rtbVersjon = New System.Windows.Forms.RichTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.chkDontShowUpdate = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ny versjon av QS Gjestebok er tilgjengelig."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(408, 462)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Ikke nå!"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(516, 462)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(193, 28)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Last ned oppdatering"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rtbVersjon
        '
        Me.rtbVersjon.Location = New System.Drawing.Point(16, 146)
        Me.rtbVersjon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbVersjon.Name = "rtbVersjon"
        Me.rtbVersjon.ReadOnly = True
        Me.rtbVersjon.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbVersjon.Size = New System.Drawing.Size(692, 307)
        Me.rtbVersjon.TabIndex = 3
        Me.rtbVersjon.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 79)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(689, 28)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Visible = False
        '
        'chkDontShowUpdate
        '
        Me.chkDontShowUpdate.AutoSize = True
        Me.chkDontShowUpdate.Location = New System.Drawing.Point(20, 467)
        Me.chkDontShowUpdate.Name = "chkDontShowUpdate"
        Me.chkDontShowUpdate.Size = New System.Drawing.Size(104, 20)
        Me.chkDontShowUpdate.TabIndex = 5
        Me.chkDontShowUpdate.Text = "Ikke vis igjen"
        Me.chkDontShowUpdate.UseVisualStyleBackColor = True
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkDontShowUpdate)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.rtbVersjon)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UpdateForm"
        Me.Text = "Ny versjon av QS Gjestebok"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents rtbVersjon As System.Windows.Forms.RichTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkDontShowUpdate As System.Windows.Forms.CheckBox
End Class
