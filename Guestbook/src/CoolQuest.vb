''' <summary>
''' Reports a click on the Yes or No button as one Finished event.
''' </summary>
Public Class CoolQuest


    Public Event Finished(ByVal result As System.Windows.Forms.DialogResult, ByVal s As String)

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        ' The button's current caption is passed too, so listeners get the shown wording along
        ' with the result.
        RaiseEvent Finished(DialogResult.Yes, YesButton.Text)
    End Sub

    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        RaiseEvent Finished(DialogResult.No, NoButton.Text)
    End Sub

End Class
