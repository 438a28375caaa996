<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLanguage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLanguage))
        Me.LangListBox = New System.Windows.Forms.ListBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.NoButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LangListBox
        '
        resources.ApplyResources(Me.LangListBox, "LangListBox")
        Me.LangListBox.FormattingEnabled = True
        Me.LangListBox.Name = "LangListBox"
        '
        'OkButton
        '
        resources.ApplyResources(Me.OkButton, "OkButton")
        Me.OkButton.Name = "OkButton"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'NoButton
        '
        resources.ApplyResources(Me.NoButton, "NoButton")
        Me.NoButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.NoButton.Name = "NoButton"
        Me.NoButton.UseVisualStyleBackColor = True
        '
        'frmLanguage
        '
        Me.AcceptButton = Me.OkButton
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.NoButton
        Me.ControlBox = False
        Me.Controls.Add(Me.NoButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.LangListBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmLanguage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LangListBox As System.Windows.Forms.ListBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents NoButton As System.Windows.Forms.Button

End Class
