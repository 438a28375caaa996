Imports System.Globalization

''' <summary>
''' Kiosk languages: the cultures of fh with their texts. Add, delete and save go through
''' FieldHolder (AddFieldsLanguage, DeleteLanguage, Save), and lngH gets the same language
''' objects so the setup screen lists them too.
''' </summary>
Public Class subfrmLanguage

    ''' <summary>
    ''' The Language properties FieldHolder.Save stores, with the caption shown for each.
    ''' </summary>
    Private ReadOnly sProperties() As String = {"WelcomeText", "WelcomeHelpText", "Text", "HelpText", "PathText", "PathHelpText", "Message", "DisplayMessage", "CheckInMessage", "CheckOutMessage", "PassWordText", "PassWordHelpText", "RecognizeText", "NextButton", "BackButton", "SpaceButton", "DeleteButton", "SearchOKButton", "SearchCancelButton", "Flag"}
    Private ReadOnly sCaptions() As String = {"Velkomsttekst", "Velkomst hjelpetekst", "Firmatekst", "Firma hjelpetekst", "Sti-tekst", "Sti hjelpetekst", "Melding", "Visningsmelding", "Melding ved innsjekk", "Melding ved utsjekk", "Passordtekst", "Passord hjelpetekst", "Gjenkjenningstekst", "Neste-knapp", "Tilbake-knapp", "Mellomrom-knapp", "Slett-knapp", "Søk OK-knapp", "Søk Avbryt-knapp", "Flagg"}
    Private bLoading As Boolean

    Private Sub subfrmLanguage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList(0)
    End Sub

    Private Sub FillList(ByVal iSelect As Integer)
        bLoading = True
        lstLanguages.DisplayMember = "ID"
        lstLanguages.Items.Clear()
        For Each lng As Types.Language In fh.Languages
            lstLanguages.Items.Add(lng)
        Next
        bLoading = False
        If iSelect >= 0 AndAlso iSelect < lstLanguages.Items.Count Then lstLanguages.SelectedIndex = iSelect
    End Sub

    Private Function CurrentLanguage() As Types.Language
        Return CType(lstLanguages.SelectedItem, Types.Language)
    End Function

    Private Sub lstLanguages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLanguages.SelectedIndexChanged
        If bLoading OrElse CurrentLanguage() Is Nothing Then Exit Sub
        bLoading = True
        chkInUse.Checked = CurrentLanguage.IsInUse
        dgvTexts.Rows.Clear()
        For i As Integer = 0 To sProperties.Length - 1
            dgvTexts.Rows.Add(sCaptions(i), CallByName(CurrentLanguage, sProperties(i), CallType.Get))
        Next
        bLoading = False
    End Sub

    Private Sub chkInUse_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInUse.CheckedChanged
        If bLoading OrElse CurrentLanguage() Is Nothing Then Exit Sub
        CurrentLanguage.IsInUse = chkInUse.Checked
    End Sub

    Private Sub dgvTexts_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvTexts.CellValueChanged
        If bLoading OrElse CurrentLanguage() Is Nothing OrElse e.RowIndex < 0 Then Exit Sub
        CallByName(CurrentLanguage, sProperties(e.RowIndex), CallType.Let, CStr(dgvTexts.Rows(e.RowIndex).Cells(1).Value))
    End Sub

#Region "Add, delete, save"
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim dlg As New frmLanguage
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            AddLanguage(dlg.Culture)
        End If
    End Sub

    ''' <summary>
    ''' Adds the culture last in the list, gives every field a text for it and saves at once, so
    ''' the Culture row and its FieldText rows exist. A culture already in the list is not added.
    ''' </summary>
    Public Function AddLanguage(ByVal c As CultureInfo) As Boolean
        For Each l As Types.Language In fh.Languages
            If UCase(l.ID) = UCase(c.Name) Then Return False
        Next
        Dim lng As New Types.Language(c.Name, c.NativeName, CShort(fh.Languages.Count + 1))
        fh.Languages.Add(lng)
        lngH.Languages.Add(lng)
        fh.AddFieldsLanguage(c)
        FillList(fh.Languages.Count - 1)
        Return SaveLanguages()
    End Function

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lng As Types.Language = CurrentLanguage()
        If lng Is Nothing Then Exit Sub
        If MsgBox("Vil du slette språket " & lng.ID & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        ' DeleteLanguage removes the field texts (memory and FieldText); Save then removes the
        ' Culture row of every language no longer in the list.
        fh.DeleteLanguage(fh.Languages.IndexOf(lng), lng.ID)
        fh.Languages.Remove(lng)
        Dim i As Integer = lngH.IndexOf(lng.ID, Collections.LanguageHolder.LanguageType.UserDefined)
        If i >= 0 Then lngH.Languages.RemoveAt(i)
        FillList(0)
        SaveLanguages()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        dgvTexts.EndEdit()
        SaveLanguages()
    End Sub

    Private Function SaveLanguages() As Boolean
        If fh.Save() Then Return True
        MsgBox(PMSG(My.Resources.ERR_DB_UNABLETO_SAVE, "") & Environment.NewLine & fh.LastError, MsgBoxStyle.Exclamation)
        Return False
    End Function
#End Region

End Class
