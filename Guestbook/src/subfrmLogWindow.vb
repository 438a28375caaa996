' Supports the log window's filter and bulk actions. ReloadDefaults fills every filter combo box,
' the field list and the saved-search grid. BuildNewSearch reads those controls back into a Search
' object. Its stored match modes are the combo SelectedIndex values, so they depend on the order
' in which ReloadDefaults adds the items. SetDateTime, AddUserToWLAN and PrintGuestNet act on the
' rows selected in ListDataGridView. They share form state: logH, currentSearch,
' currentSelfSearch, oCurrencyManager and oEntry. DeleteSelectedSearch keeps the saved-search grid
' and the database in step.
Imports System.ComponentModel
Imports Proxy.Types
Imports System.Net

Partial Public Class subfrmLog
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds all filter choices and the saved-search list, trying to keep the previously chosen
    ''' field. Any exception is logged through HandleError and shown in a message box rather than
    ''' passed to the caller.
    ''' </summary>
    Public Sub ReloadDefaults()
        Try

            ' Show Selected Fields, Statuses...
            Dim currentField As String = cboField.Text

            ' Felder       
            cboField.Items.Clear()

            ' Felder anzeigen
            cboField.DisplayMember = "Description"
            cboField.ValueMember = "Value"
            ' The field mapping is refreshed from the stored index before fh.Fields is enumerated,
            ' so the list reflects the current mapping.
            Call fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex())

            For Each oField As Types.Field In fh.Fields

                ' A field is offered only if its name is not blank or whitespace, it is in use,
                ' and it is neither an image nor an encoded image field.
                If Not Trim(oField.Name) = "" AndAlso oField.IsInUse AndAlso oField.FieldType <> Types.FieldType.TypeImage AndAlso oField.FieldType <> Types.FieldType.TypeEncImage Then
                    cboField.Items.Add(New Types.ValueDescriptionPair(oField.StoreIndex, oField.Name))
                    If oField.Name = currentField Then
                        cboField.SelectedValue = oField.StoreIndex
                    End If
                End If
            Next

            'Select matching(with selected sorting field), else first field.
            If cboField.SelectedIndex = -1 And cboField.Items.Count > 0 Then
                ' If no field matched the old text, the first field becomes the default; with no
                ' fields at all the combo stays at -1.
                cboField.SelectedIndex = 0
            End If

            ' Modi
            cboFieldMode.Items.Clear()
            ' The add order fixes the stored FieldMatchMode values: 0 like, 1 not like, 2
            ' contains, 3 not contains, 4 is empty, 5 is not empty.
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_CONTAINS)
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_NOTCONTAINS)
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_ISEMPTY)
            cboFieldMode.Items.Add(My.Resources.STATIC_CBO_ISNOTEMPTY)
            If cboFieldMode.SelectedIndex = -1 And cboFieldMode.Items.Count > 0 Then
                ' Items.Clear reset the index to -1, so with items present the mode defaults to 2,
                ' which is contains.
                cboFieldMode.SelectedIndex = 2
            End If


            cboState.Items.Clear()
            ' The status order is all, in, out, pre; index 0 (all) is preselected below.
            cboState.Items.Add(My.Resources.STATIC_CBO_STATUSALL)
            cboState.Items.Add(My.Resources.STATIC_CBO_STATUSIN)
            cboState.Items.Add(My.Resources.STATIC_CBO_STATUSOUT)
            cboState.Items.Add(My.Resources.STATIC_CBO_STATUSPRE)

            cboStateMode.Items.Clear()
            ' The state match has only like and not like, so StateMatchMode is 0, 1, or -1 if
            ' unset.
            cboStateMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
            cboStateMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)

            'Preselection
            If cboState.SelectedIndex = -1 And cboState.Items.Count > 0 Then
                cboState.SelectedIndex = 0
            End If
            If cboStateMode.SelectedIndex = -1 And cboStateMode.Items.Count > 0 Then
                cboStateMode.SelectedIndex = 0
            End If

            ' Group
            If Not cboGroup.DataSource Is Nothing Then
                ' Clearing DataSource first means that reassigning the same list object below
                ' still rebinds, so changes to GroupList appear on reload.
                cboGroup.DataSource = Nothing
            End If
            cboGroup.DataSource = globalsettings.GroupList
            ' After binding, no group is selected, so cboGroup.Text starts empty. BuildNewSearch
            ' then stores an empty Group unless the user picks or types one.
            cboGroup.SelectedIndex = -1


            ' Group
            cboGroupMode.Items.Clear()
            cboGroupMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
            cboGroupMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)
            If cboGroupMode.SelectedIndex = -1 And cboGroupMode.Items.Count > 0 Then
                cboGroupMode.SelectedIndex = 0
            End If

            ' Arrangement
            If Not cboArrangement.DataSource Is Nothing Then
                cboArrangement.DataSource = Nothing
            End If
            ' Same rebind pattern as the group combo; after it, no arrangement is selected.
            cboArrangement.DataSource = Types.Arrangement.GetList
            cboArrangement.SelectedIndex = -1


            ' Arrangement Mode
            cboArrangementMode.Items.Clear()
            cboArrangementMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
            cboArrangementMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)
            If cboArrangementMode.SelectedIndex = -1 And cboArrangementMode.Items.Count > 0 Then
                cboArrangementMode.SelectedIndex = 0
            End If


            cboCompany.Items.Clear()

            ' Company
            If Not cboCompany.DataSource Is Nothing Then
                cboCompany.DataSource = Nothing
            End If
            cboCompany.DisplayMember = "Description"
            cboCompany.ValueMember = "Value"
            ' The first company entry pairs an empty value with the "all" caption, ahead of the
            ' companies of the configured location.
            cboCompany.Items.Add(New Types.ValueDescriptionPair("", My.Resources.STATIC_CBO_STATUSALL))
            For Each oCompany As Types.Company In DataAccess.LocationDAC.Location(My.Settings.Location).Companies
                cboCompany.Items.Add(New Types.ValueDescriptionPair(oCompany.ID, oCompany.Name))
            Next

            cboCompanyMode.Items.Clear()
            ' Company modes are like, not like, is empty and is not empty (indices 0 to 3);
            ' contains is not offered here.
            cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
            cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)
            cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_ISEMPTY)
            cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_ISNOTEMPTY)

            If cboCompanyMode.SelectedIndex = -1 And cboCompanyMode.Items.Count > 0 Then
                cboCompanyMode.SelectedIndex = 0
            End If

            ' Searches
            colSearches = New List(Of Types.Search)
            ' LoadSearches fills the list it is given and reports success. Only then is the grid
            ' bound, and Delete is enabled only when at least one saved search exists.
            If DataAccess.SearchDAC.LoadSearches(colSearches) Then
                ' The DataGridView is bound through the BindingSource
                SearchBindingSource.DataSource = colSearches
                If SearchDataGridView.Rows.Count < 1 Then
                    btnDeleteSearch.Enabled = False
                Else
                    btnDeleteSearch.Enabled = True
                End If
            Else
                SearchDataGridView.Rows.Clear()
                ' On failure the generic message is joined with the data layer's LastError so the
                ' cause is visible.
                MsgBox(PMSG(My.Resources.ERR_DB_LOG_LOADSEARCHERROR, "") & Environment.NewLine & DataAccess.SearchDAC.LastError)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "subfrmLog:ReloadDefaults()", 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Captures the current filter controls as a new Search with a fresh GUID id. Match modes are
    ''' raw SelectedIndex values tied to the add order in ReloadDefaults, and -1 when nothing is
    ''' selected.
    ''' </summary>
    Public Function BuildNewSearch() As Types.Search
        Dim newsearch As New Types.Search
        newsearch.Id = Guid.NewGuid.ToString
        newsearch.Field = GetSQLField()
        newsearch.FieldValue = txtFieldText.Text
        newsearch.Company = GetSQLCompany()

        ' A picked arrangement is stored as its item's ToString; otherwise any typed text is
        ' stored as is.
        If cboArrangement.SelectedIndex <> -1 Then
            newsearch.Arrangement = cboArrangement.SelectedItem.ToString
        Else
            newsearch.Arrangement = cboArrangement.Text
        End If

        newsearch.FieldMatchMode = cboFieldMode.SelectedIndex
        newsearch.StateMatchMode = cboStateMode.SelectedIndex
        newsearch.CompanyMatchMode = cboCompanyMode.SelectedIndex
        newsearch.GroupMatchMode = cboGroupMode.SelectedIndex
        newsearch.ArrangementMatchMode = cboArrangementMode.SelectedIndex
        newsearch.Today = optToday.Checked

        ' "No date" sets all four bounds to Date.MinValue. "Today" stores Now in all four and also
        ' sets the Today flag.
        If optNoDate.Checked Then
            newsearch.FromIn = Date.MinValue
            newsearch.ToIn = Date.MinValue
            newsearch.FromOut = Date.MinValue
            newsearch.ToOut = Date.MinValue
        ElseIf optToday.Checked Then
            newsearch.FromIn = Now()
            newsearch.ToIn = Now()
            newsearch.FromOut = Now()
            newsearch.ToOut = Now()
        Else
            ' In custom mode each bound comes from its picker only when that picker's checkbox is
            ' ticked, otherwise Date.MinValue. .Date drops the time, so a picker at 14:30 yields
            ' 00:00 of that day.
            If dtInAfter.Checked Then
                newsearch.FromIn = dtInAfter.Value.Date
            Else
                newsearch.FromIn = Date.MinValue
            End If
            If dtInBefore.Checked Then
                newsearch.ToIn = dtInBefore.Value.Date
            Else
                newsearch.ToIn = Date.MinValue
            End If
            If dtOutAfter.Checked Then
                newsearch.FromOut = dtOutAfter.Value.Date
            Else
                newsearch.FromOut = Date.MinValue
            End If
            If dtOutBefore.Checked Then
                newsearch.ToOut = dtOutBefore.Value.Date
            Else
                newsearch.ToOut = Date.MinValue
            End If
        End If

        newsearch.Text = txtSearchText.Text
        newsearch.State = GetSQLStatus()


        newsearch.Group = cboGroup.Text

        Return newsearch
    End Function
    ''' <summary>
    ''' Deletes the first selected saved search after the user confirms. It is removed from the
    ''' binding source only when the database delete succeeds, so the grid never drops a search that
    ''' still exists.
    ''' </summary>
    Public Sub DeleteSelectedSearch()

        Try

            ' With no selection the method returns silently, without a message.
            If SearchDataGridView.SelectedRows Is Nothing OrElse SearchDataGridView.SelectedRows.Count <= 0 Then Exit Sub


            Dim name As String = SearchDataGridView.SelectedRows(0).Cells("SearchName").Value
            If MsgBox(PMSG(My.Resources.QUESTION_DB_LOG_DELETESAVEDSEARCH, name), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                If Not DataAccess.SearchDAC.DeleteSearch(CStr(SearchDataGridView.SelectedRows(0).Cells("SearchId").Value)) Then
                    MsgBox(PMSG(My.Resources.ERR_DB_LOG_DELETSEARCHERROR, "") & Environment.NewLine & DataAccess.SearchDAC.LastError)
                Else
                    ' The bound item is removed through the BindingSource rather than the grid
                    ' row, because rows of a bound grid are owned by the data source.
                    SearchBindingSource.Remove(SearchDataGridView.SelectedRows(0).DataBoundItem)
                End If
            End If

        Catch ex As Exception
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "subfrmLog:DeleteSearch()") & Environment.NewLine & ex.Message)
        End Try

    End Sub
#Region "SetDateTime"
    ''' <summary>
    ''' Applies the dates chosen in the set-date dialog to every selected log row and saves each
    ''' changed entry. It then reloads the list and reports failures together with the success
    ''' count.
    ''' </summary>
    Public Sub SetDateTime()


        Try
            ' Fehlerstring
            Dim errString As String = ""
            Dim bUpdate As Boolean = False
            Dim intCount As Integer = 0
            Dim onerow As DataGridViewRow
            Dim rowindexes As New List(Of Integer)


            Dim oEntry As Guestbook.Types.Entry
            If ListDataGridView.SelectedRows.Count = 0 Then
                MsgBox(PMSG(My.Resources.ERR_NO_ITEMS_SELECTED, ""))
                Exit Sub
            End If
            If ShowSetDateTime() Then
                ' Row indexes are collected before any position change, so the loop below works
                ' from a fixed list even if moving the position alters the selection.
                For Each onerow In ListDataGridView.SelectedRows
                    If onerow.Selected = True Then
                        rowindexes.Add(onerow.Index)
                    End If
                Next

                For Each idx As Integer In rowindexes
                    ' Moving the currency manager and calling the handler directly loads Me.oEntry
                    ' for that row. The direct call also covers the case where the position does
                    ' not change and no PositionChanged event fires.
                    oCurrencyManager.Position = idx
                    oCurrencymanager_PositionChanged(Me, New EventArgs)
                    oEntry = Me.oEntry
                    bUpdate = False

                    If frmSetDateTime.chkPre.CheckState = CheckState.Checked Then
                        ' The date parts come from the date picker and the time parts from the
                        ' time picker; milliseconds are dropped.
                        oEntry.RegDate = New DateTime(frmSetDateTime.dtPreDate.Value.Year, frmSetDateTime.dtPreDate.Value.Month, frmSetDateTime.dtPreDate.Value.Day, frmSetDateTime.dtPreTime.Value.Hour, frmSetDateTime.dtPreTime.Value.Minute, frmSetDateTime.dtPreTime.Value.Second)
                        bUpdate = True
                    End If
                    If frmSetDateTime.chkIn.CheckState = CheckState.Checked Then
                        oEntry.InDate = New DateTime(frmSetDateTime.dtInDate.Value.Year, frmSetDateTime.dtInDate.Value.Month, frmSetDateTime.dtInDate.Value.Day, frmSetDateTime.dtInTime.Value.Hour, frmSetDateTime.dtInTime.Value.Minute, frmSetDateTime.dtInTime.Value.Second)
                        bUpdate = True
                    End If
                    If frmSetDateTime.chkOut.CheckState = CheckState.Checked Then
                        oEntry.OutDate = New DateTime(frmSetDateTime.dtOutDate.Value.Year, frmSetDateTime.dtOutDate.Value.Month, frmSetDateTime.dtOutDate.Value.Day, frmSetDateTime.dtOutTime.Value.Hour, frmSetDateTime.dtOutTime.Value.Minute, frmSetDateTime.dtOutTime.Value.Second)
                        bUpdate = True
                    End If

                    ' change datetime in database
                    If bUpdate = True Then
                        If DataAccess.VisitsDAC.SaveEntry(oEntry) = False Then
                            errString = errString & PMSG(My.Resources.DATETIME_COULDNOTSAVE_ENTRY, "'" & oEntry.Value1 & "'") & " : " & DataAccess.VisitsDAC.LastError & Environment.NewLine
                        Else
                            intCount += 1
                        End If
                    End If
                Next

                ' show fail
                If Not errString = "" Then

                    ReloadList(currentSearch)
                    MsgBox(PMSG(My.Resources.DATETIME_SUCCESSFULLY_SAVED, CStr(intCount)) & Environment.NewLine & Environment.NewLine & errString)
                Else
                    ReloadList(currentSearch)
                End If
            End If
        Catch ex As Exception
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "subfrmLog.SetDateTime()") & Environment.NewLine & ex.Message)
            HandleError(ex.Message, 0, "subfrmLog.SetDateTime()", 0, False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Creates guest-network credentials for the selected entries and registers them. The search
    ''' for the active tab is rerun first (tab 0 uses currentSearch, otherwise currentSelfSearch) so
    ''' logH.Entries holds current data. The user may continue even if that search fails.
    ''' </summary>
    Private Sub AddUserToWLAN()
        Dim ids As New List(Of String)
        If ListDataGridView.SelectedRows.Count > 0 Then
            For Each x As DataGridViewRow In ListDataGridView.SelectedRows
                If x.Selected = True Then
                    ids.Add(x.Cells("Id").Value)
                End If
            Next
            If ids.Count > 0 Then

                If TabControl1.SelectedIndex = 0 Then
                    If Not logH.Search(currentSearch) Then
                        If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                Else
                    If Not logH.Search(currentSelfSearch) Then
                        If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                End If

                Try

                    Dim GN As GuestNetHP = DataAccess.GuestNetDAC.LoadSettings()
                    For Each id As String In ids
                        ' The username is derived from the entry's barcode and a new password is
                        ' generated, overwriting any credentials already present.
                        logH.Entries(id).Username = CType(GN, GuestNet).CreateUsername(logH.Entries(id).Barcode)
                        logH.Entries(id).Password = CType(GN, GuestNet).CreatePassword()
                        ' The entry is saved before AddUser. If AddUser throws, that entry keeps
                        ' its new credentials in the database, and the remaining ids are not
                        ' processed.
                        DataAccess.VisitsDAC.SaveEntry(logH.Entries(id))
                        GuestNetHelper.AddUser(GN, logH.Entries(id))
                    Next


                Catch ex As WebException
                    ' For a WebException the inner message is preferred and is also logged; the
                    ' outer message alone is only shown.
                    If ex.InnerException Is Nothing Then
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Else
                        HandleError(ex.InnerException.Message, 0, "", 1, False)
                        MsgBox(ex.InnerException.Message, MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        Else
            MsgBox(PMSG(My.Resources.ERR_NO_ITEMS_SELECTED, ""))
        End If
    End Sub
    ''' <summary>
    ''' Prints guest-network credentials for the selected entries, after rerunning the same
    ''' tab-dependent search as AddUserToWLAN. Preview is passed through to GuestNetHelper.Print.
    ''' </summary>
    Public Sub PrintGuestNet(Optional ByVal Preview As Boolean = False)
        Dim ids As New List(Of String)
        If ListDataGridView.SelectedRows.Count > 0 Then
            For Each x As DataGridViewRow In ListDataGridView.SelectedRows
                If x.Selected = True Then
                    ids.Add(x.Cells("Id").Value)
                End If
            Next
            If ids.Count > 0 Then

                If TabControl1.SelectedIndex = 0 Then
                    If Not logH.Search(currentSearch) Then
                        If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                Else
                    If Not logH.Search(currentSelfSearch) Then
                        If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                End If

                Try
                    Dim GN As GuestNetHP = DataAccess.GuestNetDAC.LoadSettings()

                    For Each id As String In ids
                        ' In VB, comparing a string with Nothing is also true for an empty string.
                        ' So an entry with a blank username or a blank password gets both values
                        ' regenerated, and is printed before the save.
                        If logH.Entries(id).Username = Nothing Or logH.Entries(id).Password = Nothing Then
                            logH.Entries(id).Username = CType(GN, GuestNet).CreateUsername(logH.Entries(id).Barcode)
                            logH.Entries(id).Password = CType(GN, GuestNet).CreatePassword()
                            GuestNetHelper.Print(logH.Entries(id), GN, Preview)
                            DataAccess.VisitsDAC.SaveEntry(logH.Entries(id))
                        Else
                            ' Entries that already have both values are printed with their
                            ' existing credentials and are not saved again.
                            GuestNetHelper.Print(logH.Entries(id), GN, Preview)
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        Else
            MsgBox(PMSG(My.Resources.ERR_NO_ITEMS_SELECTED, ""))
        End If
    End Sub
#Region "SearchHandler"
    ''' <summary>
    ''' Application.Exit ends the whole application, not just this form.
    ''' </summary>
    Private Sub tsmnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmnuExit.Click
        Application.Exit()
    End Sub
#End Region

End Class
