' Shows a language picker filled with every neutral culture plus one hand-added specific culture.
' The chosen culture is left in the public Culture field. OK closes the dialog only when an item
' is selected, and No cancels it. HideButton can be called from any thread and hides and disables
' the No button on the form's own thread.
Imports System.Globalization

Public Class frmLanguage

    Delegate Sub HideButtonDelegate(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Culture As CultureInfo


    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If LangListBox.SelectedIndex <> -1 Then
            ' Items are CultureInfo objects, so ToString yields the culture name, which is turned
            ' back into a culture. With no selection the dialog just stays open.
            Culture = CultureInfo.GetCultureInfo(LangListBox.SelectedItem.ToString())
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Language_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AllCultures As CultureInfo() = System.Globalization.CultureInfo.GetCultures(System.Globalization.CultureTypes.NeutralCultures)
        Dim _culture As CultureInfo

        For Each _culture In AllCultures
            LangListBox.Items.Add(_culture)
        Next
        ' se-NO is a specific culture, so it is missing from the neutral list and is added here.
        LangListBox.Items.Add(New CultureInfo("se-NO"))
    End Sub

    'IF USER DOES NOTHING THIS HIDES OVER FORMS AND PREVENTS USER FROM CLOSING THIS WINDOW
    Public Sub HideButton(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InvokeRequired Then
            Dim d As New HideButtonDelegate(AddressOf HideButton)
            ' Runs HideButton again on the form's thread with the same arguments and waits for it
            ' to finish.
            Me.Invoke(d, New Object() {sender, e})
        Else
            NoButton.Hide()
            NoButton.Enabled = False
        End If
    End Sub
End Class
