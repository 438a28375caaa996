Imports System.Windows.Forms
Friend Partial Class subfrmError

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This call is required by the Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = MDIMain
        MDIMain.Show()
    End Sub

    Private Sub btnClpbrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClpbrd.Click
        My.Computer.Clipboard.Clear()
        ' SetText throws if the label text is empty.
        My.Computer.Clipboard.SetText(Me.lblErr.Text)
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click, ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Reverting first keeps repeated activations from stacking merges; the merge then replaces the
    ''' main File menu and removes the matching Rediger entry.
    ''' </summary>
    Private Sub subfrmError_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' first revert: ToolstripManager.RevertMerge(toolstrip that will get menu merged into it)
        ToolStripManager.RevertMerge(MDIMain.mnuMain)

        ' second: ToolstripManager.Merge(source toolstrip,target toolstrip)
        ToolStripManager.Merge(mnuError, MDIMain.mnuMain)
    End Sub
End Class
