Imports Guestbook.DataAccess
Imports Guestbook.Types

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

#Region "Member varibles"
#End Region

    ''' <summary>
    ''' Manages the setup list of Button entries that ButtonBindingSource binds to bgvButtons,
    ''' including creating, deleting, reordering, per-language texts, field mapping and saving. The
    ''' shared lists _Buttons, _DeletedButtons and _ButtonText are prepared in LoadButtons, so it
    ''' must run before the other handlers. Selecting a row first commits text edits, then loads
    ''' that button's texts and combo value. Saving writes the buttons and deletions before the
    ''' texts. This handler opens frmCompanyNumber for the current button and, on OK, writes the
    ''' returned function name into txtPhonenumber.
    ''' </summary>
    Private Sub btnCompanynumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanynumber.Click
        Dim dlg As New frmCompanyNumber
        ' With no current button the dialog opens with neither ButtonId nor FunctionName set.
        If ButtonBindingSource.Current Is Nothing Or ButtonBindingSource.Count = 0 Then
        Else
            dlg.ButtonId = CType(ButtonBindingSource.Current, Button).Id
            ' Only non-numeric text without a plus sign is passed on as a function name. "12345"
            ' or "" gives an empty FunctionName, while "Reception" is passed unchanged.
            If Not (IsNumeric(txtPhonenumber.Text) Or txtPhonenumber.Text.Contains("+") Or txtPhonenumber.Text = "") Then
                dlg.FunctionName = txtPhonenumber.Text
            Else
                dlg.FunctionName = ""
            End If
        End If

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A chosen function name replaces whatever number was in the field.
            txtPhonenumber.Text = dlg.FunctionName
        End If
    End Sub

    Private Sub tsbNewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNewButton.Click
        Dim newButton As New Button
        newButton.Id = Guid.NewGuid.ToString
        newButton.Name = My.Resources.STATIC_COMPANY_NEW
        ' DisplayOrder is one-based and counted before the add, so with three buttons the new one
        ' gets 4.
        newButton.DisplayOrder = _Buttons.Count + 1
        newButton.IsSaved = False
        ButtonBindingSource.Add(newButton)
        ButtonBindingSource.MoveLast()
    End Sub

    Private Sub LoadButtons()
        ' The lists must exist before the delete handler adds to _DeletedButtons; _Buttons is
        ' replaced by the DAC result right after.
        If _Buttons Is Nothing Then _Buttons = New List(Of Button)
        If _DeletedButtons Is Nothing Then _DeletedButtons = New List(Of String)
        If _ButtonText Is Nothing Then _ButtonText = New List(Of ButtonText)
        _Buttons = ButtonDAC.GetButtons
        ButtonBindingSource.DataSource = _Buttons
        ' Columns 0 and 2 are hidden from the grid.
        bgvButtons.Columns(0).Visible = False
        bgvButtons.Columns(2).Visible = False
        LoadFieldmappings()
    End Sub

    Private Sub LoadButtonText()
        If ButtonBindingSource.Current Is Nothing Then
        Else
            If CType(ButtonBindingSource.Current, Button).ButtonText Is Nothing Then
                Dim cultures = LanguageDAC.LoadCultures()
                _ButtonText = ButtonDAC.GetButtonText(CType(ButtonBindingSource.Current, Button).Id)

                For Each lang In cultures
                    Dim culture As String = lang.ID
                    If Not _ButtonText.Any(Function(b) culture = b.Language) Then
                        Dim textModel = New ButtonText
                        textModel.ButtonId = CType(ButtonBindingSource.Current, Button).Id
                        textModel.Language = lang.ID
                        textModel.LanguagName = lang.Name
                        textModel.Text = ""
                        _ButtonText.Add(textModel)
                    Else
                        _ButtonText.FirstOrDefault(Function(b) culture = b.Language).LanguagName = lang.Name
                    End If
                Next
            Else
                _ButtonText = CType(ButtonBindingSource.Current, Button).ButtonText
            End If
            CType(ButtonBindingSource.Current, Button).ButtonText = _ButtonText
            ButtonTextBindingSource.DataSource = _ButtonText
        End If
    End Sub

    Private Sub LoadFieldmappings()
        Dim list = FieldMapDAC.LoadNames
        ' The blank first entry lets a button have no field mapping.
        list.Insert(0, "")
        cboRegPath.DataSource = list
    End Sub

    Private Sub SetFieldmapping()
        If Not ButtonBindingSource.Current Is Nothing And Not cboRegPath.DataSource Is Nothing Then
            ' Setting SelectedItem raises cboRegPath_SelectedIndexChanged, which writes the value
            ' back unless loading is set.
            cboRegPath.SelectedItem = CType(ButtonBindingSource.Current, Button).FieldMapping
        End If
    End Sub

    Private Sub tsbSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveButton.Click
        ButtonBindingSource.EndEdit()
        ButtonDAC.Save(_Buttons, _DeletedButtons)

        'Set correct textreference
        ButtonTextBindingSource.EndEdit()
        ' SaveText reads each button's cached ButtonText list, so texts never loaded are not
        ' touched.
        ButtonDAC.SaveText(_Buttons)

        'Set correct fieldmapping reference
        ButtonBindingSource.EndEdit()
        ButtonBindingSource.ResetBindings(False)
    End Sub

    Private Sub tsbDeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDeleteButton.Click
        If ButtonBindingSource.Current Is Nothing Then Exit Sub
        ' The Id is kept so ButtonDAC.Save can delete it. Here it only leaves the list.
        _DeletedButtons.Add(CType(ButtonBindingSource.Current, Button).Id)

        ButtonBindingSource.RemoveCurrent()
        If ButtonBindingSource.Current IsNot Nothing Then
            ' Moving through each position in turn renumbers DisplayOrder as 1..n. With orders 1,
            ' 2, 3 and the second deleted, the rest become 1 and 2.
            ButtonBindingSource.MoveFirst()
            For Each btn As Button In ButtonBindingSource.DataSource
                btn.DisplayOrder = ButtonBindingSource.Position + 1
                ButtonBindingSource.MoveNext()
            Next
        Else
            ' No buttons remain, so the texts still bound to the deleted button are cleared.
            ButtonTextBindingSource.MoveFirst()
            For Each textItem As ButtonText In ButtonTextBindingSource.DataSource
                textItem.Text = ""
                ButtonTextBindingSource.MoveNext()
            Next
            ButtonTextBindingSource.EndEdit()
            ButtonTextBindingSource.MoveFirst()
            ButtonTextBindingSource.ResetBindings(False)
        End If

        ButtonBindingSource.EndEdit()
        ButtonBindingSource.ResetBindings(False)
    End Sub

    Private Sub bgvButtons_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bgvButtons.SelectionChanged
        ' Committing first keeps pending text edits in the previous button's list before the
        ' binding switches.
        ButtonTextBindingSource.EndEdit()
        LoadButtonText()
        SetFieldmapping()
    End Sub

    Private Sub cboRegPath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRegPath.SelectedIndexChanged
        If Not loading AndAlso ButtonBindingSource.Current IsNot Nothing Then
            CType(ButtonBindingSource.Current, Button).FieldMapping = CStr(cboRegPath.SelectedItem)
            ButtonBindingSource.EndEdit()
        End If
    End Sub

    Private Sub tsbUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUpButton.Click
        If Not ButtonBindingSource.Position = 0 And Not ButtonBindingSource.Current Is Nothing Then
            Dim btn As Button = (CType(ButtonBindingSource.Current, Button))
            ' Swaps DisplayOrder with the row above. Orders 2 and 3 become 3 and 2, and after the
            ' sort MovePrevious keeps the moved button selected.
            btn.DisplayOrder = btn.DisplayOrder - 1
            btn = CType(ButtonBindingSource(ButtonBindingSource.Position - 1), Button)
            btn.DisplayOrder = btn.DisplayOrder + 1
            ButtonBindingSource.EndEdit()
            _Buttons.Sort()
            ButtonBindingSource.ResetBindings(False)
            ButtonBindingSource.MovePrevious()
        End If
    End Sub

    Private Sub tsbDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDownButton.Click
        ' The last row cannot move down, so Position must be below Count - 1.
        If Not ButtonBindingSource.Position = ButtonBindingSource.Count - 1 And Not ButtonBindingSource.Current Is Nothing Then
            Dim btn As Button = (CType(ButtonBindingSource.Current, Button))
            btn.DisplayOrder = btn.DisplayOrder + 1
            btn = CType(ButtonBindingSource(ButtonBindingSource.Position + 1), Button)
            btn.DisplayOrder = btn.DisplayOrder - 1
            ButtonBindingSource.EndEdit()
            _Buttons.Sort()
            ButtonBindingSource.ResetBindings(False)
            ButtonBindingSource.MoveNext()
        End If
    End Sub

End Class
