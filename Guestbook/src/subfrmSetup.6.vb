' Event handlers for a setup form. They switch the self-service and info screens between default
' colours and stored colour templates, and load, add, update and delete those templates. They also
' edit and reorder info entries and companies, choose screens and preview logo images. Both
' template grids bind to the one shared list lSelfColors, so a change made through either grid
' shows up in both. Choices are written into globalsettings or My.Settings as the user makes them.
' LoadTemplates raises the flag bLoadingTemplates while it rebinds, so the position handlers do
' not overwrite the stored template IDs. The radio handlers set the colour-mode flags before
' calling those position handlers, because the handlers act only when own-colour mode is already
' on.
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports Guestbook.Collections
Imports System.Data.SqlClient
Imports Guestbook.Utilities
Imports System.IO

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

#Region " Menu "

    ''' <summary>
    ''' Runs on every CheckedChanged, including when the button is unchecked, so only the checked
    ''' state acts. SelfServiceOwnColor must be True before the position handler is called, because
    ''' that handler exits otherwise. The panels and the stored template ID then follow the selected
    ''' grid row straight away.
    ''' </summary>
    Private Sub rbUseSelfColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUseSelfColor.CheckedChanged
        If rbUseSelfColor.Checked Then
            btnDark.Enabled = True
            btnMid.Enabled = True
            btnLight.Enabled = True
            btnText.Enabled = True
            btnSaveAsTemplate.Enabled = True
            btnColorDelete.Enabled = True
            ColorTemplatesDataGridView.Enabled = True
            globalsettings.SelfServiceOwnColor = True
            globalsettings.SelfServiceDefaultColor = False
            txtTemplate.Enabled = True
            ' update the current
            ColorTemplateBindingSource_PositionChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the own-colour handler. The two self-service flags always end up opposite, and
    ''' the panels go back to origDark through origText. SelfServiceColorTemplate is left unchanged,
    ''' so switching back to own colours restores the last template the grid points at.
    ''' </summary>
    Private Sub rbDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDefault.CheckedChanged
        If rbDefault.Checked Then
            btnDark.Enabled = False
            btnMid.Enabled = False
            btnLight.Enabled = False
            btnText.Enabled = False
            btnSaveAsTemplate.Enabled = False
            btnColorDelete.Enabled = False
            ColorTemplatesDataGridView.Enabled = False
            globalsettings.SelfServiceOwnColor = False
            globalsettings.SelfServiceDefaultColor = True
            pnlDark.BackColor = origDark
            pnlMid.BackColor = origMid
            pnlLight.BackColor = origLight
            pnlText.BackColor = origText
            txtTemplate.Text = ""
            txtTemplate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice, not when code sets the
    ''' selection. Only the ID of the chosen Language object is stored.
    ''' </summary>
    Private Sub cboSelfStartLng_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelfStartLng.SelectionChangeCommitted
        globalsettings.SelfServiceStartupLng = CType(cboSelfStartLng.SelectedItem, Language).ID
    End Sub

    ''' <summary>
    ''' The guard skips three cases: rebinding inside LoadTemplates, default-colour mode, and an
    ''' empty list. Each stored colour is a packed ARGB integer, so -16777216 (0xFF000000) through
    ''' FromArgb gives opaque black. The template's ID is also written to SelfServiceColorTemplate,
    ''' so moving the grid selection is enough to choose a template.
    ''' </summary>
    Private Sub ColorTemplateBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTemplatesBindingSource.PositionChanged
        If bLoadingTemplates = False AndAlso globalsettings.SelfServiceOwnColor = True AndAlso ColorTemplatesBindingSource.Current IsNot Nothing Then
            pnlDark.BackColor = System.Drawing.Color.FromArgb(CType(ColorTemplatesBindingSource.Current, ColorTemplates).DarkColor)
            pnlMid.BackColor = System.Drawing.Color.FromArgb(CType(ColorTemplatesBindingSource.Current, ColorTemplates).MidColor)
            pnlLight.BackColor = System.Drawing.Color.FromArgb(CType(ColorTemplatesBindingSource.Current, ColorTemplates).LightColor)
            pnlText.BackColor = System.Drawing.Color.FromArgb(CType(ColorTemplatesBindingSource.Current, ColorTemplates).ForeColor)
            txtTemplate.Text = CType(ColorTemplatesBindingSource.Current, ColorTemplates).Name
            globalsettings.SelfServiceColorTemplate = CType(ColorTemplatesBindingSource.Current, ColorTemplates).ID
        End If
    End Sub

    ''' <summary>
    ''' Loads any stored color templates into the application.
    ''' </summary>
    ''' <returns>Boolean</returns>
    Public Function LoadTemplates() As Boolean
        ' setup command
        Dim cmd As New SqlCommand("Select * From SelfColorTemplates")
        ' The reader and the template object are declared outside the Try so that each loop pass
        ' can reuse ct for a fresh instance.
        Dim dr As SqlDataReader
        Dim ct As ColorTemplates

        Try
            With cmd
                .Connection = ConnectionManager.GetConnection()
                ' Clearing before the read makes a repeated call replace the list instead of
                ' appending duplicates. If the read then fails, the list is left empty or partly
                ' filled.
                lSelfColors.Clear()
                dr = .ExecuteReader()
                If dr.HasRows Then
                    While dr.Read()
                        ct = New ColorTemplates
                        ' Safe and SafeInt read each column by name, and each row becomes one
                        ' ColorTemplates item in the shared list.
                        ct.ID = Safe(dr, "Id")
                        ct.Name = Safe(dr, "Name")
                        ct.DarkColor = SafeInt(dr, "DarkColor")
                        ct.MidColor = SafeInt(dr, "MidColor")
                        ct.LightColor = SafeInt(dr, "LightColor")
                        ct.ForeColor = SafeInt(dr, "ForeColor")
                        lSelfColors.Add(ct)
                    End While
                End If
                dr.Close()

                ' These column names must exist in the designer grids. Otherwise Item throws, the
                ' general Catch below reports it, and the function returns False.
                ColorTemplatesDataGridView.Columns.Item("Navn").DataPropertyName = "Name"

                ColorTemplatesDataGridView.Columns.Item("Id").DataPropertyName = "Id"

                dgvInfoTemplates.Columns.Item("InfoNavn").DataPropertyName = "Name"
                dgvInfoTemplates.Columns.Item("InfoId").DataPropertyName = "Id"

                ' Assigning DataSource can raise PositionChanged for the first row. With the flag
                ' up, neither position handler copies that row's ID over InfoTemplate or
                ' SelfServiceColorTemplate before the stored IDs are restored below.
                bLoadingTemplates = True
                InfoTemplateBindingSource.DataSource = lSelfColors
                ColorTemplatesBindingSource.DataSource = lSelfColors
                bLoadingTemplates = False
                ' The flag is already cleared here, so this position change runs the handler and,
                ' in own-colour mode, paints the panels from the stored template. FindIndex gives
                ' -1 when the saved ID is no longer in the list.
                InfoTemplateBindingSource.Position = FindIndex(globalsettings.InfoTemplate)
                InfoTemplateBindingSource.EndEdit()
                InfoTemplateBindingSource.ResetBindings(False)

                ColorTemplatesBindingSource.Position = FindIndex(globalsettings.SelfServiceColorTemplate)
                ColorTemplatesBindingSource.EndEdit()
                ColorTemplatesBindingSource.ResetBindings(False)

            End With
            ' The result is True only when reading, column mapping and rebinding all completed.
            ' SqlException is reported with code 1 and any other exception with code 0.
            Return True
        Catch exSql As SqlException
            ' may be the table does not exist
            HandleError(exSql.Message, exSql.ErrorCode, exSql.Source, 1, False)
            Return False
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
            Return False
        Finally
            ' This runs on success and failure alike, so the connection taken from
            ' ConnectionManager is closed and the command disposed either way.
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' This is a linear search of the shared list by exact ID string, returning the first match.
    ''' For example, with IDs "a" and "b" and s = "b" it returns 1. It returns -1 for an empty list
    ''' or an unknown ID.
    ''' </summary>
    Private Shared Function FindIndex(ByVal s As String) As Integer
        For i As Integer = 0 To lSelfColors.Count - 1
            If lSelfColors(i).ID = s Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The combo's index is stored as is, so the order of the items in the combo defines what each
    ''' SelfServiceImageSize value means.
    ''' </summary>
    Private Sub cboFirstSizeMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        ' first src-image-size
        globalsettings.SelfServiceImageSize = cboFirstSizeMode.SelectedIndex
    End Sub
    ' text in Selfservice
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefreshSeconds.TextChanged
        ' The text is assigned on every keystroke. An exception raised by the assignment is caught
        ' and shown with a message saying the text must be a number.
        Try
            globalsettings.SelfServiceRefreshAfter = txtRefreshSeconds.Text
        Catch ex As Exception
            MsgBox("Teksten må være et tall!" & Environment.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty box is skipped, so clearing it to retype is not an error. CInt rounds to even, so
    ''' "2.5" becomes 2 and "12" becomes 12. Text such as "abc" throws and is reported in a message
    ''' box.
    ''' </summary>
    Private Sub txtMsgDisplayLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMsgDisplayLength.TextChanged
        Try
            If Not txtMsgDisplayLength.Text = "" Then
                globalsettings.SelfServiceMessageLength = CInt(txtMsgDisplayLength.Text)
            End If
        Catch ex As Exception
            MsgBox("Teksten må være et tall!" & Environment.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A predicate that matches a Screen whose device name equals the saved info-screen name.
    ''' </summary>
    Private Shared Function InfoScreenIndex(ByVal obj As Screen) As Boolean
        If GetScreenDeviceName(obj) = My.Settings.InfoScreen Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The same predicate as the one above, but matched against the saved self-service screen name.
    ''' </summary>
    Private Shared Function ScreenIndex(ByVal obj As Screen) As Boolean
        If GetScreenDeviceName(obj) = My.Settings.SelfScreen Then Return True
        Return False
    End Function

    ''' <summary>
    ''' While the arrangement controls are being filled, the handler exits so the saved InfoScreen
    ''' setting is not replaced by whichever item the combo selects first.
    ''' </summary>
    Private Sub cboInfoScreen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInfoScreen.SelectedIndexChanged
        If bLoadingArrangements Then Exit Sub
        My.Settings.InfoScreen = GetScreenDeviceName(CType(cboInfoScreen.SelectedItem, Screen))
    End Sub

    ''' <summary>
    ''' This is the info-screen twin of the self-service handler. InfoSelfColor is set before the
    ''' direct call because InfoTemplateBindingSource_PositionChanged acts only when that flag is
    ''' True.
    ''' </summary>
    Private Sub rbInfoUseSelfColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInfoSelf.CheckedChanged
        If rbInfoSelf.Checked Then
            btnInfoColorDark.Enabled = True
            btnInfoColorMid.Enabled = True
            btnInfoColorLight.Enabled = True
            btnInfoColorText.Enabled = True
            btnInfoTemplateSave.Enabled = True
            btnInfoTemplateDelete.Enabled = True
            dgvInfoTemplates.Enabled = True
            globalsettings.InfoDefaultColor = False
            globalsettings.InfoSelfColor = True
            txtInfoTemplateName.Enabled = True
            ' update the current
            InfoTemplateBindingSource_PositionChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Resets the info panels to the same origDark through origText colours used by the
    ''' self-service tab. InfoTemplate is kept for a later switch back to own colours.
    ''' </summary>
    Private Sub rbInfoDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInfoDefault.CheckedChanged
        If rbInfoDefault.Checked Then
            btnInfoColorDark.Enabled = False
            btnInfoColorMid.Enabled = False
            btnInfoColorLight.Enabled = False
            btnInfoColorText.Enabled = False
            btnInfoTemplateSave.Enabled = False
            btnInfoTemplateDelete.Enabled = False
            dgvInfoTemplates.Enabled = False
            globalsettings.InfoDefaultColor = True
            globalsettings.InfoSelfColor = False
            pnlInfoDark.BackColor = origDark
            pnlInfoMid.BackColor = origMid
            pnlInfoLight.BackColor = origLight
            pnlInfoText.BackColor = origText
            txtInfoTemplateName.Text = ""
            txtInfoTemplateName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The guard and effect match the self-service handler, but the ID goes to InfoTemplate.
    ''' Because both binding sources share lSelfColors, the two screens can still select different
    ''' rows of the same list.
    ''' </summary>
    Private Sub InfoTemplateBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoTemplateBindingSource.PositionChanged
        If bLoadingTemplates = False AndAlso globalsettings.InfoSelfColor = True AndAlso InfoTemplateBindingSource.Current IsNot Nothing Then
            pnlInfoDark.BackColor = System.Drawing.Color.FromArgb(CType(InfoTemplateBindingSource.Current, ColorTemplates).DarkColor)
            pnlInfoMid.BackColor = System.Drawing.Color.FromArgb(CType(InfoTemplateBindingSource.Current, ColorTemplates).MidColor)
            pnlInfoLight.BackColor = System.Drawing.Color.FromArgb(CType(InfoTemplateBindingSource.Current, ColorTemplates).LightColor)
            pnlInfoText.BackColor = System.Drawing.Color.FromArgb(CType(InfoTemplateBindingSource.Current, ColorTemplates).ForeColor)
            txtInfoTemplateName.Text = CType(InfoTemplateBindingSource.Current, ColorTemplates).Name
            globalsettings.InfoTemplate = CType(InfoTemplateBindingSource.Current, ColorTemplates).ID
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens on the panel's current colour and changes the panel only on OK. The panel
    ''' colours are what save-as-template later reads.
    ''' </summary>
    Private Sub btnInfoDark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoColorDark.Click
        Dim dlg As New ColorDialog()
        dlg.Color = pnlInfoDark.BackColor
        If dlg.ShowDialog() = DialogResult.OK Then pnlInfoDark.BackColor = dlg.Color
    End Sub

    ''' <summary>
    ''' Same pattern as the other colour buttons: the dialog is seeded from the panel and writes
    ''' back only on OK.
    ''' </summary>
    Private Sub btnInfoMid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoColorMid.Click
        Dim dlg As New ColorDialog()
        dlg.Color = pnlInfoMid.BackColor
        If dlg.ShowDialog() = DialogResult.OK Then pnlInfoMid.BackColor = dlg.Color
    End Sub

    ''' <summary>
    ''' Same pattern again; this one is for the light colour.
    ''' </summary>
    Private Sub btnInfoLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoColorLight.Click
        Dim dlg As New ColorDialog()
        dlg.Color = pnlInfoLight.BackColor
        If dlg.ShowDialog() = DialogResult.OK Then pnlInfoLight.BackColor = dlg.Color
    End Sub

    ''' <summary>
    ''' Same pattern again; this one is for the text colour, stored as ForeColor in templates.
    ''' </summary>
    Private Sub btnInfoText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoColorText.Click
        Dim dlg As New ColorDialog()
        dlg.Color = pnlInfoText.BackColor
        If dlg.ShowDialog() = DialogResult.OK Then pnlInfoText.BackColor = dlg.Color
    End Sub

    ''' <summary>
    ''' Saves a new template to the database.
    ''' </summary>
    Private Sub btnInfoSaveAsTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoTemplateSave.Click
        ' found records whether a template with this exact name already exists. The loop leaves ct
        ' on that match for the update branch.
        Dim found As Boolean
        Try
            found = False
            ' An empty name is rejected with an information message, so neither branch below runs.
            If Not txtInfoTemplateName.Text = "" Then
                Dim ct As ColorTemplates
                For Each ct In lSelfColors
                    If txtInfoTemplateName.Text = ct.Name Then
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    Dim tempTemplate As New ColorTemplates

                    ' A fresh GUID gives the template a unique ID that FindIndex and the stored
                    ' settings can refer to. The template is then added to the shared list and
                    ' saved. Both binding sources are reset so both grids show it.
                    tempTemplate.ID = System.Guid.NewGuid.ToString
                    tempTemplate.Name = txtInfoTemplateName.Text
                    tempTemplate.DarkColor = pnlInfoDark.BackColor.ToArgb
                    tempTemplate.MidColor = pnlInfoMid.BackColor.ToArgb
                    tempTemplate.LightColor = pnlInfoLight.BackColor.ToArgb
                    tempTemplate.ForeColor = pnlInfoText.BackColor.ToArgb
                    lSelfColors.Add(tempTemplate)
                    SaveColors()
                    InfoTemplateBindingSource.ResetBindings(False)
                    ColorTemplatesBindingSource.ResetBindings(False)
                Else
                    ' When the name already exists, the colours go into the template of that
                    ' name, which the loop above left in ct, not into the row selected in the grid.
                    If Not rbInfoDefault.Checked Then
                        With ct
                            .ForeColor = pnlInfoText.BackColor.ToArgb
                            .DarkColor = pnlInfoDark.BackColor.ToArgb
                            .MidColor = pnlInfoMid.BackColor.ToArgb
                            .LightColor = pnlInfoLight.BackColor.ToArgb
                        End With
                    End If
                    ' SaveColors runs even when default colours are selected and nothing was
                    ' changed, so the list is written back as it stands.
                    SaveColors()
                End If
            Else
                MsgBox(PMSG(My.Resources.APP_MSG_CLRS_NONAME, ""), MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Any failure, including one from SaveColors, is shown to the user and the shared list
            ' keeps whatever change was made before it.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnInfoColorDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoTemplateDelete.Click
        Dim Msg As String
        Msg = PMSG(My.Resources.QUESTION_COLOR_DELETE, txtInfoTemplateName.Text)
        If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' This removes the template named in the question, not the selected row, from the
            ' shared list only. This handler writes nothing to the database.
            lSelfColors.Remove(lSelfColors.Find(Function(t) t.Name = txtInfoTemplateName.Text))
            ' Both sources are reset because both grids show the same list.
            InfoTemplateBindingSource.ResetBindings(False)
            ColorTemplatesBindingSource.ResetBindings(False)
        End If
    End Sub
#End Region

#Region " Info "

    ''' <summary>
    ''' EndEdit commits any edit pending on the current row before the new row is added. The new
    ''' entry gets a GUID, a placeholder name, type None and DisplayOrder one past the current
    ''' count, so with 3 rows it gets 4. Add returns the new index, and the selection moves to it.
    ''' </summary>
    Private Sub NewInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewInfo.Click
        Dim objInfo As New Info
        Dim i As Integer
        i = 0
        Try
            InfoBindingSource.EndEdit()
            objInfo.Id = System.Guid.NewGuid.ToString
            objInfo.Name = My.Resources.STATIC_COMPANY_NEW
            objInfo.Type = Info.InfoType.None
            objInfo.DisplayOrder = InfoBindingSource.Count + 1
            objInfo.Message = ""
            i = InfoBindingSource.Add(objInfo)
            InfoBindingSource.ResetBindings(False)
            InfoBindingSource.Position = i
            btnDeleteInfo.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validate pushes the focused control's pending value into its binding and EndEdit commits it
    ''' to the object. Only then is the whole info list saved, followed by the global settings. Any
    ''' failure is reported as a settings save error.
    ''' </summary>
    Private Sub InfoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveInfo.Click
        Try
            ' save info
            Validate()
            InfoBindingSource.EndEdit()
            InfoDAC.Save(lInfoFields)

            SettingsDAC.Save(globalsettings)
        Catch ex As Exception
            MsgBox(My.Resources.ERR_DB_APPSETTINGS_SAVEERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The message reads the current row's name before asking. The database delete runs before
    ''' RemoveCurrent, so if it throws, the row stays in the list. The delete button is disabled
    ''' once lInfoFields is empty.
    ''' </summary>
    Private Sub InfoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteInfo.Click
        Dim Msg As String
        Msg = PMSG(My.Resources.QUESTION_INFO_DELETE, CType(InfoBindingSource.Current, Info).Name)
        If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try
                Guestbook.DataAccess.InfoDAC.Delete(CType(InfoBindingSource.Current, Info))
                InfoBindingSource.RemoveCurrent()
                InfoBindingSource.EndEdit()
                InfoBindingSource.ResetBindings(False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "InfoDelete()", 1, False)
                MsgBox(ex.Message)
            End Try
        End If

        If lInfoFields.Count = 0 Then btnDeleteInfo.Enabled = False
    End Sub

    ''' <summary>
    ''' The combo index is written straight into the current entry's Type. The handler is skipped
    ''' while bLoadingTemplates is raised.
    ''' </summary>
    Private Sub cboInfoType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInfoType.SelectedIndexChanged
        If bLoadingTemplates Then Exit Sub
        CType(InfoBindingSource.Current, Info).Type = cboInfoType.SelectedIndex
    End Sub

    Private Sub InfoBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBindingSource.PositionChanged
        ' Pending edits on the row being left are committed before the combo is synced to the new
        ' row.
        InfoBindingSource.EndEdit()
        ' The combo index is the InfoType value, so the combo item order must match the enum
        ' order. Mono raises this while the list is still empty.
        If InfoBindingSource.Position < 0 OrElse InfoBindingSource.Position >= InfoBindingSource.Count Then Exit Sub
        cboInfoType.SelectedIndex = CType(InfoBindingSource.Current, Info).Type
    End Sub

    ''' <summary>
    ''' Allows a user to select a file for information.
    ''' </summary>
    Private Sub btnInfoFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoFile.Click
        ' The chosen path goes into the shared filename field as well as into the text box.
        Dim ofd As New OpenFileDialog
        ofd.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
        If ofd.ShowDialog() = DialogResult.OK Then
            filename = ofd.FileName
            txtInfoFile.Text = filename
        End If
    End Sub

    ''' <summary>
    ''' The selected index is stored as InfoImgAlign, and the handler is skipped while
    ''' bLoadingTemplates is raised.
    ''' </summary>
    Private Sub cboInfoAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInfoAlign.SelectedIndexChanged
        If bLoadingTemplates Then Exit Sub
        My.Settings.InfoImgAlign = cboInfoAlign.SelectedIndex
    End Sub

#Region "Sorting"
    ''' <summary>
    ''' The current entry and the one above swap DisplayOrder values, and the list is then sorted
    ''' with an Info instance as comparer. For example, with orders 1, 2, 3 and the selection on
    ''' order 2, the selected entry becomes 1 and the first becomes 2. MovePrevious has already put
    ''' the position at 0, where the moved entry lands after the sort, so the selection follows it.
    ''' </summary>
    Private Sub btnInfoUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoUp.Click
        If InfoBindingSource.Position = 0 And InfoBindingSource.Current IsNot Nothing Then Exit Sub
        Dim compare As Info
        Try
            Dim objInfo As Info

            objInfo = CType(InfoBindingSource.Current, Info)
            objInfo.DisplayOrder = objInfo.DisplayOrder - 1

            InfoBindingSource.MovePrevious()

            objInfo = CType(InfoBindingSource.Current, Info)
            objInfo.DisplayOrder = objInfo.DisplayOrder + 1

            compare = New Info
            lInfoFields.Sort(compare)

            InfoBindingSource.ResetBindings(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This mirrors moving up. The entry and the one below swap DisplayOrder values, and MoveNext
    ''' leaves the selection on the index the moved entry takes after the sort.
    ''' </summary>
    Private Sub btnInfoDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoDown.Click
        If InfoBindingSource.Position = InfoBindingSource.Count - 1 And InfoBindingSource.Current IsNot Nothing Then Exit Sub
        Dim compare As Info
        Try
            Dim objInfo As Info

            objInfo = CType(InfoBindingSource.Current, Info)
            objInfo.DisplayOrder = objInfo.DisplayOrder + 1

            InfoBindingSource.MoveNext()

            objInfo = CType(InfoBindingSource.Current, Info)
            objInfo.DisplayOrder = objInfo.DisplayOrder - 1

            compare = New Info
            lInfoFields.Sort(compare)

            InfoBindingSource.ResetBindings(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' CompanyHolder.SetDisplayOrder receives the list, the position and a direction of -1.
    ''' Position is lowered after the reset so the selection follows the moved company up.
    ''' </summary>
    Private Sub tsbCompUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCompUp.Click
        If CompanyBindingSource.Position = 0 And CompanyBindingSource.Current IsNot Nothing Then Exit Sub
        Dim lInfo As List(Of Company) = CType(CompanyBindingSource.DataSource, List(Of Company))
        CompanyHolder.SetDisplayOrder(lInfo, CompanyBindingSource.Position, -1)

        CompanyBindingSource.ResetBindings(False)
        CompanyBindingSource.Position -= 1
    End Sub

    ''' <summary>
    ''' This mirrors moving up with a direction of +1. The guard stops at the last row.
    ''' </summary>
    Private Sub tsbCompDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCompDown.Click
        If CompanyBindingSource.Position = CompanyBindingSource.Count - 1 And CompanyBindingSource.Current IsNot Nothing Then Exit Sub
        Dim lInfo As List(Of Company) = CType(CompanyBindingSource.DataSource, List(Of Company))
        CompanyHolder.SetDisplayOrder(lInfo, CompanyBindingSource.Position, 1)

        CompanyBindingSource.ResetBindings(False)
        CompanyBindingSource.Position += 1
    End Sub

#End Region

#End Region

#Region " LDAP "

    ''' <summary>
    ''' The import dialog is shown modally with this form as its owner.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click
        frmImportAD.ShowDialog(Me)
    End Sub

#End Region

#Region " Company "
    ' chooses a new logo
    Private Sub logoSelfButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logoSelfButton.Click
        ' The whole pick-and-preview runs in one Try. Each exception type is logged and shown,
        ' with a caption taken from the most useful field of that exception.
        Try
            Dim ofd As New OpenFileDialog()
            ofd.Filter = My.Resources.STATIC_BROWSEFOR_IMAGE_EXT
            ' On cancel FileName is empty, so the text box is kept and, because File.Exists is
            ' False, the preview is kept.
            Dim result As DialogResult = ofd.ShowDialog()
            filename = ofd.FileName
            If result = DialogResult.OK Then txtCompanyLogoSelf.Text = filename
            If File.Exists(filename) Then
                ' Image.FromFile keeps its file open while the image lives. The previous image is
                ' disposed only after the new one is in place, so the box never shows a disposed
                ' image.
                Dim oldImage As Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = Image.FromFile(filename)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            End If
        Catch exp As FileNotFoundException
            HandleError(exp.Message, 0, exp.Source, 0, False)
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, exp.FileName)
        Catch exp As FileLoadException
            HandleError(exp.Message, 0, exp.Source, 0, False)
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, exp.FileName)
        Catch exp As ArgumentException
            HandleError(exp.Message, 0, exp.Source, 0, False)
            MsgBox(exp.Message, MsgBoxStyle.Information, exp.ParamName)
        Catch exp As OutOfMemoryException
            HandleError(exp.Message, 0, exp.Source, 0, False)
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, exp.Source)
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
            MsgBox(If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message), MsgBoxStyle.Exclamation, ex.Source)
        Finally
            ' Validate runs in Finally so the logo text box pushes its value into its binding even
            ' after an error.
            Validate()
        End Try

        ' The shared filename is cleared so a later handler does not reuse this path.
        filename = ""
    End Sub

    ''' <summary>
    ''' On leaving the box, the preview is loaded from the typed path, or cleared if no such file
    ''' exists. The old image is captured first and disposed after the swap in both branches.
    ''' </summary>
    Private Sub txtCompanyLogoSelf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyLogoSelf.LostFocus
        Try
            Dim oldImage As Image = logoCompanyPictureBox.Image
            If System.IO.File.Exists(txtCompanyLogoSelf.Text) Then
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanyLogoSelf.Text)
                logoCompanyPictureBox.Refresh()
            Else : logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
        Finally
            Validate()
        End Try
    End Sub

    ''' <summary>
    ''' The label logo uses the same preview box as the self-service logo, so whichever box was left
    ''' last decides the picture shown.
    ''' </summary>
    Private Sub txtCompanyLogoLabel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyLogoLabel.LostFocus
        Try
            If System.IO.File.Exists(txtCompanyLogoLabel.Text) Then
                Dim oldImage As Image = logoCompanyPictureBox.Image
                logoCompanyPictureBox.Image = System.Drawing.Image.FromFile(txtCompanyLogoLabel.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
                logoCompanyPictureBox.Refresh()
            Else : logoCompanyPictureBox.Image = Nothing
                logoCompanyPictureBox.Refresh()
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.Source, 0, False)
        Finally
            Validate()
        End Try
    End Sub


#End Region

End Class
