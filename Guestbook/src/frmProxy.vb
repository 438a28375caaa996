''' <summary>
''' Edits the proxy address and port held in the shared globalsettings object: the form fills its
''' text boxes from it on load, and OK writes both values back before closing.
''' </summary>
Public Class frmProxy

    Private Sub frmProxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtAddress.Text = globalsettings.ProxyAddress
        Me.txtPort.Text = globalsettings.ProxyPort
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        globalsettings.ProxyAddress = Me.txtAddress.Text
        globalsettings.ProxyPort = Me.txtPort.Text
        ' Both values are persisted together only on OK; Cancel closes without saving, so edits
        ' made in the form are discarded.
        DataAccess.SettingsDAC.Save(globalsettings)
        Me.Close()
    End Sub
End Class
