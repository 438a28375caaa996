''' <summary>
''' Registration fields: the fields of fh with their settings and their texts per language.
''' Changes are made on the Field objects of fh and written by FieldHolder.SaveFields.
''' </summary>
Public Class subfrmField

    ''' <summary>
    ''' Set when the fields have been saved. The log and setup screens rebuild their field data
    ''' once and clear it again.
    ''' </summary>
    Public Shared bFieldAddedOrChanged As Boolean
    ''' <summary>
    ''' Set while lists or controls are filled by code, so ShowField, Field_Changed and Text_Changed
    ''' ignore the events raised by those assignments and do not write half-loaded values back into
    ''' a field.
    ''' </summary>
    Private bLoading As Boolean
    ''' <summary>
    ''' Field.FieldType of each item of cboFieldType, in the order of its items.
    ''' </summary>
    Private ReadOnly iFieldTypes() As Short = {FieldDataTypes.Str, FieldDataTypes.Table, FieldDataTypes.Date, FieldDataTypes.Notes, FieldDataTypes.YesNo, FieType.input_text, FieldDataTypes.CapturedImage, FieldDataTypes.ScannedImage, FieldDataTypes.NDA, EC_FIELDTYPE.Mobilephonenumber}

    Private Sub subfrmField_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language combo is filled with bLoading set, so selecting index 0 does not run
        ' ShowField before the field list exists. FillFieldList(0) then selects the first field,
        ' and that shows it.
        bLoading = True
        cboLanguage.DisplayMember = "ID"
        For Each lng As Types.Language In fh.Languages
            cboLanguage.Items.Add(lng)
        Next
        If cboLanguage.Items.Count > 0 Then cboLanguage.SelectedIndex = 0
        bLoading = False
        FillFieldList(0)
    End Sub

#Region "Show"
    Private Sub FillFieldList(ByVal iSelect As Integer)
        bLoading = True
        lstFields.DisplayMember = "Name"
        lstFields.Items.Clear()
        For Each fld As Types.Field In fh.Fields
            lstFields.Items.Add(fld)
        Next
        bLoading = False
        ' Selection is set after bLoading is cleared, so ShowField runs for the new item. An
        ' out-of-range iSelect, such as -1 or any index when fh.Fields is empty, leaves nothing
        ' selected.
        If iSelect >= 0 AndAlso iSelect < lstFields.Items.Count Then lstFields.SelectedIndex = iSelect
    End Sub

    Private Function CurrentField() As Types.Field
        Return CType(lstFields.SelectedItem, Types.Field)
    End Function

    ''' <summary>
    ''' The text of the current field in the chosen language. With bCreate a missing text is
    ''' added, so SaveFields inserts its row.
    ''' </summary>
    Private Function CurrentText(ByVal bCreate As Boolean) As Types.FieldText
        Dim fld As Types.Field = CurrentField()
        Dim lng As Types.Language = CType(cboLanguage.SelectedItem, Types.Language)
        If fld Is Nothing OrElse lng Is Nothing Then Return Nothing
        ' TextIndexAt looks up the text by language ID; a negative result means this field has no
        ' text in that language yet.
        Dim i As Integer = fld.TextIndexAt(lng.ID)
        If i >= 0 Then Return fld.Text(i)
        If Not bCreate Then Return Nothing
        Dim ft As New Types.FieldText
        ft.Culture = lng.ID
        ' The new text takes the field's StoreIndex, so it is saved against the same field.
        ft.StoreIndex = fld.StoreIndex
        fld.Text.Add(ft)
        Return ft
    End Function

    Private Sub ShowField(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFields.SelectedIndexChanged, cboLanguage.SelectedIndexChanged
        If bLoading Then Exit Sub
        Dim fld As Types.Field = CurrentField()
        If fld Is Nothing Then Exit Sub
        ' Prevents the assignments below from firing Field_Changed and Text_Changed, which would
        ' otherwise copy controls back while only some are filled.
        bLoading = True
        txtName.Text = fld.Name
        chkInUse.Checked = fld.IsInUse
        chkObligatory.Checked = fld.IsObligatory
        chkSearchField.Checked = fld.IsSearchField
        chkAdministration.Checked = fld.IsAdministration
        chkEvacuation.Checked = fld.IsEvacuation
        ' A type with no item (the static text) shows none and is kept.
        cboFieldType.SelectedIndex = Array.IndexOf(iFieldTypes, fld.FieldType)
        chkEmployee.Checked = fld.IsEmployee
        ' ListMode is used directly as the item index of cboListMode, the same way Field_Changed
        ' stores it.
        cboListMode.SelectedIndex = fld.ListMode
        txtListText.Text = fld.ListText
        txtListFile.Text = fld.ListFile
        txtListFileFields.Text = fld.ListFileFields
        txtListFileFieldSep.Text = fld.ListFileFieldSep
        numListFileFieldStart.Value = fld.ListFileFieldStart
        Dim ft As Types.FieldText = CurrentText(False)
        ' A language without a text shows the defaults of a blank FieldText. Because
        ' CurrentText(False) creates nothing, just viewing a language adds no row.
        If ft Is Nothing Then ft = New Types.FieldText
        txtText.Text = ft.Text
        txtHelpText.Text = ft.HelpText
        txtDefault.Text = ft.DefaultText
        txtYes.Text = ft.YesButton
        txtNo.Text = ft.NoButton
        bLoading = False
    End Sub
#End Region

#Region "Change"
    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged, chkInUse.CheckedChanged, chkObligatory.CheckedChanged, chkSearchField.CheckedChanged, chkAdministration.CheckedChanged, chkEvacuation.CheckedChanged,
            cboFieldType.SelectedIndexChanged, chkEmployee.CheckedChanged, cboListMode.SelectedIndexChanged, txtListText.TextChanged, txtListFile.TextChanged, txtListFileFields.TextChanged, txtListFileFieldSep.TextChanged, numListFileFieldStart.ValueChanged
        ' Any single change writes every control back to the field, not only the one that raised
        ' the event.
        If bLoading OrElse CurrentField() Is Nothing Then Exit Sub
        With CurrentField()
            .Name = txtName.Text
            .IsInUse = chkInUse.Checked
            .IsObligatory = chkObligatory.Checked
            .IsSearchField = chkSearchField.Checked
            .IsAdministration = chkAdministration.Checked
            .IsEvacuation = chkEvacuation.Checked
            ' An index of -1, as ShowField leaves it for a type with no item, keeps the field's
            ' existing type. Index 2, for example, stores FieldDataTypes.Date.
            If cboFieldType.SelectedIndex >= 0 Then .FieldType = iFieldTypes(cboFieldType.SelectedIndex)
            .IsEmployee = chkEmployee.Checked
            .ListMode = cboListMode.SelectedIndex
            .ListText = txtListText.Text
            .ListFile = txtListFile.Text
            .ListFileFields = txtListFileFields.Text
            .ListFileFieldSep = txtListFileFieldSep.Text
            .ListFileFieldStart = numListFileFieldStart.Value
        End With
    End Sub

    Private Sub Text_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtText.TextChanged, txtHelpText.TextChanged, txtDefault.TextChanged, txtYes.TextChanged, txtNo.TextChanged
        If bLoading Then Exit Sub
        ' Editing creates the missing text for this language (bCreate True), so a new row is added
        ' only once the user types.
        Dim ft As Types.FieldText = CurrentText(True)
        If ft Is Nothing Then Exit Sub
        ft.Text = txtText.Text
        ft.HelpText = txtHelpText.Text
        ft.DefaultText = txtDefault.Text
        ft.YesButton = txtYes.Text
        ft.NoButton = txtNo.Text
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click, btnDown.Click
        Dim i As Integer = lstFields.SelectedIndex
        ' One handler serves both buttons, and the sender picks the direction: Up is -1 and Down
        ' is +1.
        Dim iDirection As Integer = IIf(sender Is btnUp, -1, 1)
        ' Moving past either end is ignored; for example, Up on the first field gives index -1 and
        ' exits here.
        If i + iDirection < 0 OrElse i + iDirection >= fh.Fields.Count Then Exit Sub
        ' The list is rebuilt only when fh reports that the order changed. The moved field is then
        ' selected at its new index.
        If fh.SetDisplayOrder(i, iDirection) Then FillFieldList(i + iDirection)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' On failure, fh.LastError is shown and the edited Field objects stay as they are, so the
        ' user can correct them and save again.
        If fh.SaveFields() Then
            ' The in-use and visible counts are read by the kiosk start.
            fh.ResetValues()
            bFieldAddedOrChanged = True
            ' Rebuilding keeps the current selection, so the same field stays shown after a save.
            FillFieldList(lstFields.SelectedIndex)
        Else
            MsgBox(PMSG(My.Resources.ERR_DB_UNABLETO_SAVE, "") & Environment.NewLine & fh.LastError, MsgBoxStyle.Exclamation)
        End If
    End Sub
#End Region

End Class
