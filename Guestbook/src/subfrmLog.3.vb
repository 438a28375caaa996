' Handles the visit log window: menu and toolbar clicks go to print, copy, export, GuestNet and
' search commands, and search results are loaded into ListDataGridView by ReloadList. Two searches
' are tracked: currentSearch follows the saved search selected in SearchBindingSource, and
' currentSelfSearch is the one last run. The font and export handlers use the active tab to pick
' between them. ReloadList saves the selection, sort and currency position before rebinding and
' puts them back afterwards. Each change of oCurrencyManager position copies the current row into
' oEntry through oBinder.
Imports Guestbook.GuestbookEntryType
Imports System.Runtime.InteropServices
Imports System.DirectoryServices
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports System.Data.SqlClient
Imports LANBETEC.Guestbook.Utilities
Partial Public Class subfrmLog
    Inherits System.Windows.Forms.Form

    Private Sub PreviewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeToolStripMenuItem.Click, ListToolStripMenuItem.Click
        ' Shows the visit list with PrintList, passing 1 and True.
        PrintList(1, True)
    End Sub

    Private Sub PreviewLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtikettToolStripMenuItem.Click, EtikettToolStripMenuItem1.Click
        ' Both previews pass True as the third argument and differ only in the first two flags;
        ' PrintBoth_Click passes True, True, False instead.
        PrintLabels(True, False, True)
    End Sub

    Private Sub PreviewParking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParkeringToolStripMenuItem.Click, ParkeringsbevisToolStripMenuItem.Click
        PrintLabels(False, True, True)
    End Sub


    Private Sub PrintBoth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintBoth.Click, tsmnuPrintBoth.Click
        PrintLabels(True, True, False)
    End Sub

    Private Sub NewCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewCopy.Click, tsmnuNewCopy.Click
        DoNewCopyOfSelected()
    End Sub

    Private Sub New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click, tsmnuNew.Click
        DoNewEmptyCopy()
    End Sub

    Private Sub ExportToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportToClipboard.Click, tsmnuEksportToClipboard.Click
        CopyToClipBoardAsText()
    End Sub

    Private Sub ExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportToExcel.Click, tsmnuExportToExcel.Click
        ' The export covers whichever search belongs to the active tab. Only file names ending in
        ' .xls or .xlsx are exported; any other name does nothing and shows no message.
        Dim iResult As DialogResult
        Dim sResult As String
        Dim oSearch As Types.Search
        iResult = sfdExcel.ShowDialog(MDIMain)
        ' 1 is DialogResult.OK, so a cancelled save dialog exits without exporting.
        If iResult = 1 Then
            If sfdExcel.FileName.EndsWith(".xls") Or sfdExcel.FileName.EndsWith(".xlsx") Then
                If TabControl1.SelectedTab.Name = "TabPage1" Then
                    oSearch = currentSearch
                Else
                    oSearch = currentSelfSearch
                End If
                ' If logH.Search fails, the user is asked whether to export anyway; answering No
                ' stops before any file is written.
                If Not logH.Search(oSearch) Then
                    If MsgBox(PMSG(My.Resources.ERR_EVACUATION_SAVETOEXCEL, logH.LastError), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                ' SaveToExcel returns "" on success, and the file is then opened with its
                ' associated program; where none opens it, that goes to the error log.
                sResult = modAppTools.SaveToExcel(ListDataGridView, sfdExcel.FileName, logH, True, True)
                If sResult = "" Then
                    Try
                        Process.Start(sfdExcel.FileName)
                    Catch ex As System.ComponentModel.Win32Exception
                        HandleError(ex.Message, 0, "subfrmLog.ExportToExcel()", 1, False)
                    End Try
                Else
                    MsgBox(sResult, MsgBoxStyle.Exclamation)
                End If
            End If
        End If
    End Sub

    Private Sub SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click, tsmnuSelectAll.Click
        SelectAll()
    End Sub

    Private Sub btnDeleteSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSearch.Click, tsmnuDeleteSearch.Click
        DeleteSelectedSearch()
    End Sub

    Private Sub tsmnuMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmnuMerge.Click, mnuMerge.Click

    End Sub

    Private Sub mnuAddUserAndPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddUserAndPrint.Click, tsmAddUserAndPrint.Click
        Try
            ' The two calls run in order, so if AddUserToWLAN throws, the GuestNet slip is not
            ' printed. The error is logged and also shown to the user.
            AddUserToWLAN()
            PrintGuestNet(False)
        Catch ex As Exception
            HandleError(ex.Message, 0, "SubFrmIn.AddUserAndPrint()", 1, False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mnuPreviewGuest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviewGuest.Click, tsmPrintPreview.Click
        Try
            ' The preview and print handlers differ only in the Boolean passed to PrintGuestNet:
            ' True here and False in tsmPrint_Click.
            PrintGuestNet(True)
        Catch ex As Exception
            HandleError(ex.Message, 0, "SubFrmIn.PrintPreview()", 1, False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub tsmPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintGuest.Click, tsmPrint.Click
        Try
            PrintGuestNet(False)
        Catch ex As Exception
            HandleError(ex.Message, 0, "SubFrmIn.PrintPreview()", 1, False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnRunSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunSearch.Click, SearchDataGridView.DoubleClick, tsmnuSearch.Click
        ' Runs nothing unless a saved search row is selected. Copying currentSearch into
        ' currentSelfSearch makes later reloads that use currentSelfSearch, such as the one in
        ' Form_KeyDown, repeat this saved search.
        If SearchDataGridView.SelectedRows.Count > 0 Then
            currentSelfSearch = currentSearch
            ReloadList(currentSearch)
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Builds a search from the filter controls and stores it as currentSelfSearch before
        ' running it, so later reloads repeat these filters.
        currentSelfSearch = BuildNewSearch()
        ReloadList(currentSelfSearch)
    End Sub

    Private Sub btnSaveSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSearch.Click
        Dim s As New Types.Search
        Dim name As String
        s = BuildNewSearch()
        ' A cancelled InputBox returns an empty string, so cancelling and entering an empty name
        ' both leave without saving.
        name = InputBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHSAVENAME, ""), "", PMSG(My.Resources.ERR_DB_LOG_SEARCHSAVENAME_TITLE, ""))
        If name = "" Then
            Exit Sub
        End If
        s.Name = name
        If Not DataAccess.SearchDAC.SaveSearch(s) Then
            MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHSAVEERROR, "") & Environment.NewLine & DataAccess.SearchDAC.LastError)
        Else
            ' On success, ReloadDefaults runs, the same call Load makes before anything else.
            ReloadDefaults()
        End If
    End Sub

    Private Sub SearchBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchBindingSource.CurrentItemChanged
        ' Keeps currentSearch in step with the row under the binding source's cursor, so
        ' btnRunSearch_Click always runs the saved search the user last moved to.
        currentSearch = SearchBindingSource.Current
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Håndterer tilgjengelige hurtigtaster
        Call frmext.HandleKeyDown(sender, e)

        ' Every key press that reaches the form also reloads the list with currentSelfSearch,
        ' after the shortcut has been handled.
        ReloadList(currentSelfSearch)
    End Sub


    Private Sub subfrmLog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The licence is fetched and validated only on the first activation. Later activations
        ' reuse lk.
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = DataAccess.LicenseDAC.GetLicense
            If lk IsNot Nothing Then
                Try
                    lk.ValidateKey()
                Catch ex As Exception
                    lk.ValidateKey()
                End Try
            End If
        End If
        ' The merge is reverted before merging again, so activating the window several times does
        ' not add mnuSearch's items to the main menu more than once.
        ToolStripManager.RevertMerge(MDIMain.mnuMain)
        ToolStripManager.Merge(mnuSearch, MDIMain.mnuMain)

        ' Check-in, import, new, copy and edit commands need at least one company, so they are
        ' disabled while colCompanies is empty and enabled again once it has entries.
        If colCompanies.Count = 0 Then
            btnCheckIn.Enabled = False
            btnImport.Enabled = False
            mnuImport.Enabled = False
            tsmnuImport.Enabled = False
            mnuNew.Enabled = False
            mnuNewCopy.Enabled = False
            tsmnuNew.Enabled = False
            tsmnuNewCopy.Enabled = False
            mnuEdit.Enabled = False
            tsmnuOpen.Enabled = False
        Else
            btnCheckIn.Enabled = True
            btnImport.Enabled = True
            mnuImport.Enabled = True
            tsmnuImport.Enabled = True
            mnuNew.Enabled = True
            mnuNewCopy.Enabled = True
            tsmnuNew.Enabled = True
            tsmnuNewCopy.Enabled = True
            mnuEdit.Enabled = True
            tsmnuOpen.Enabled = True
        End If
        ' The GuestNet menus follow the licence's HasGuestNet flag on every activation.
        tsmGuestNet.Enabled = lk.HasGuestNet
        mnuGuestnet.Enabled = lk.HasGuestNet
    End Sub


    Private Sub subfrmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ReloadDefaults runs before oEntry and oBinder are created.
        ' oCurrencymanager_PositionChanged needs both of them to copy rows.
        ReloadDefaults()

        oEntry = New Types.Entry

        oBinder = New Data.Bind.DataSourceBinder

        ' ExcludeAlertList is created only if nothing has set it yet, so an existing list is kept.
        If ExcludeAlertList Is Nothing Then
            ExcludeAlertList = New Types.ExcludedEmployeeList
        End If
    End Sub

    Private Sub oCurrencymanager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles oCurrencyManager.PositionChanged
        Try
            ' Copies the row under the new currency position into oEntry.
            ' ListDataGridView_MouseDown also calls this handler directly after it moves the
            ' position.
            Dim drView As DataRowView = oCurrencyManager.Current
            oBinder.SetValues(oEntry, drView.Row, False)
        Catch er As IndexOutOfRangeException
            'Brukeren klikker raskt, ta ikke hensyn til dette
        Catch ex As Exception
            ' Any other failure is logged through HandleError and not shown to the user.
            HandleError(ex.Message, 0, "Logg.PositionChanged()", 0, False)
        End Try
    End Sub

    Private Sub ListDataGridView_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListDataGridView.Sorted
        sSortedColumn = CType(sender, DataGridView).SortedColumn.Name
        ' SortOrder counts None, Ascending, Descending as 0, 1, 2, while ListSortDirection counts
        ' Ascending, Descending as 0, 1. Subtracting 1 maps one onto the other: a descending grid
        ' (2) is stored as 1, which is Descending. ReloadList later uses this value to sort again.
        iSortOrder = CType(sender, DataGridView).SortOrder - 1
    End Sub

    Private Sub ListDataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListDataGridView.MouseDown
        Dim blockRightClick As Boolean = (e.Button = Windows.Forms.MouseButtons.Right)
        ' blockLeftClick is an Integer 1 or 0, not a Boolean. The Or below treats 1 as true, so a
        ' right click or a left double click goes on to the hit test.
        Dim blockLeftClick As Integer = IIf(e.Button = Windows.Forms.MouseButtons.Left AndAlso e.Clicks = 2, 1, 0)
        Dim hti As DataGridView.HitTestInfo
        If (blockRightClick Or blockLeftClick) Then
            hti = ListDataGridView.HitTest(e.X, e.Y)
            If hti.Type = DataGridViewHitTestType.Cell Then
                ' If the click lands on a cell that is already selected while several rows are
                ' selected, the multi-row selection is kept, so a context menu can act on all of
                ' them. Otherwise only the clicked cell is selected.
                If Not ListDataGridView.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected Or ListDataGridView.SelectedRows.Count <= 1 Then
                    ListDataGridView.ClearSelection()
                    ListDataGridView.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = True
                    oCurrencyManager.Position = hti.RowIndex
                    ' The handler is called directly so that oEntry is refreshed even when the
                    ' currency position was already on this row and PositionChanged does not fire.
                    Call oCurrencymanager_PositionChanged(Me, New EventArgs)
                End If
            End If
        End If
    End Sub

    Private Sub ListDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListDataGridView.SelectionChanged
        If (ListDataGridView.SelectedRows.Count > 1) Then
            ' Merge is offered only while two or more whole rows are selected.
            tsmnuMerge.Enabled = True
            mnuMerge.Enabled = True
        Else
            tsmnuMerge.Enabled = False
            mnuMerge.Enabled = False
        End If
    End Sub

    Private Sub cboFieldMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFieldMode.SelectedIndexChanged
        Select Case cboFieldMode.SelectedIndex
            ' This compares SelectedIndex with FieldMode values, so the combo's items must be in
            ' the enum's order. The Selected and NotSelected modes take no text, so the text box
            ' is disabled for them.
            Case DataAccess.Search.FieldMode.Selected, DataAccess.Search.FieldMode.NotSelected
                txtFieldText.Enabled = False
            Case Else
                txtFieldText.Enabled = True
        End Select
    End Sub

    Private Sub cboCompanyMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompanyMode.SelectedIndexChanged
        Select Case cboCompanyMode.SelectedIndex
            ' As with the field mode, the combo's item order must match CompanyMode. The Empty and
            ' NotEmpty modes need no company to be chosen.
            Case DataAccess.Search.CompanyMode.Empty, DataAccess.Search.CompanyMode.NotEmpty
                cboCompany.Enabled = False
            Case Else
                cboCompany.Enabled = True
        End Select
    End Sub

    Private Sub optFontSize1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFontSize1.Click
        ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
        ' The size is saved to settings because ReloadList reads it back, sets the font again and
        ' checks the matching option. TabPage1 reloads the saved search; any other tab reloads the
        ' user's own search.
        My.Settings.SearchListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If
    End Sub

    Private Sub optFontSize2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFontSize2.Click
        ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        My.Settings.SearchListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If
    End Sub

    Private Sub optFontSize3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFontSize3.Click
        ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
        My.Settings.SearchListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If
    End Sub

    Private Sub optFontSize4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFontSize4.Click
        ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 14.0!, System.Drawing.FontStyle.Regular)
        My.Settings.SearchListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If
    End Sub

    Private Sub optDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDate.Click
        ' The date pickers are usable only with the explicit date option; the today and no-date
        ' options disable them.
        tlpDate.Enabled = True
    End Sub

    Private Sub optToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optToday.Click
        tlpDate.Enabled = False
    End Sub

    Private Sub optNodate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoDate.Click
        tlpDate.Enabled = False
    End Sub

    Private Sub dtInAfter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInAfter.ValueChanged
        ' Each pair of pickers limits the other so that the range cannot be reversed. For example,
        ' setting dtInAfter to the 10th stops dtInBefore from going earlier than the 10th, and
        ' dtInBefore_ValueChanged likewise caps dtInAfter.
        dtInBefore.MinDate = dtInAfter.Value
    End Sub

    Private Sub dtInBefore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInBefore.ValueChanged
        dtInAfter.MaxDate = dtInBefore.Value
    End Sub

    Private Sub dtOutAfter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtOutAfter.ValueChanged
        dtOutBefore.MinDate = dtOutAfter.Value
    End Sub

    Private Sub dtOutBefore_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtOutBefore.ValueChanged
        dtOutAfter.MaxDate = dtOutBefore.Value
    End Sub

    Private Sub txtFieldText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFieldText.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in either text box runs the same search as btnSearch and then gives focus back
            ' to the box, so the user can refine the text and press Enter again.
            btnSearch_Click(sender, e)
            txtFieldText.Focus()
        End If
    End Sub

    Private Sub txtSearchText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchText.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
            txtSearchText.Focus()
        End If
    End Sub

    Private Sub SearchText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchText.KeyPress, txtFieldText.KeyPress
    End Sub

    Public Sub ReloadList(ByVal s As Types.Search)

        ' Only sizes 8, 10, 12 and 14 are recognised. Any other stored value leaves the grid's
        ' current font and the option buttons as they are.
        Select Case My.Settings.SearchListFontSize
            Case 8
                ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
                optFontSize1.Checked = True
            Case 10
                ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
                optFontSize2.Checked = True
            Case 12
                ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 12.0!, System.Drawing.FontStyle.Regular)
                optFontSize3.Checked = True
            Case 14
                ListDataGridView.Font = New System.Drawing.Font("MS Sans Serif", 14.0!, System.Drawing.FontStyle.Regular)
                optFontSize4.Checked = True
        End Select

        ' The grid is kept from redrawing until LockWindowUpdate(0) in the Try block or its Finally.
        Call Tools.LockWindow(ListDataGridView.Handle)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' SelectedRows maps a row index to that row's Id as it was before the reload. Further
        ' down, each entry is used to select the row again.
        SelectedRows.Clear()
        For Each r As DataGridViewRow In ListDataGridView.SelectedRows
            If r.Selected Then
                SelectedRows.Add(r.Index, r.Cells("Id").Value)
            End If
        Next

        Dim cmd As SqlCommand = s.MakeSearchCommand


        Try
            cmd.Connection() = DataAccess.ConnectionManager.GetConnection
            Dim ix As Integer = -1
            If oCurrencyManager IsNot Nothing Then
                ' The currency position is saved before rebinding and restored at the end. When
                ' there is no currency manager yet, -1 is used.
                ix = oCurrencyManager.Position
            End If

            oTable = DataAccess.VisitsDAC.GetData(cmd).Tables(0)

            For Each dr As DataRow In oTable.Rows
                ' Each row's status picks its image from img. When the query returns an imgNDA
                ' column, that column's ExtendedProperties "img" entry names the Value column
                ' whose number indexes NDAImg. Any failure during this lookup falls back to image
                ' 0.
                dr("img") = img.Images.Item(dr("Status"))
                If oTable.Columns.Contains("imgNDA") Then
                    Try
                        dr.Item("imgNDA") = NDAImg.Images.Item(CInt(dr.Item(CStr("Value" & oTable.Columns.Item("imgNDA").ExtendedProperties.Item("img")))))
                    Catch
                        dr.Item("imgNDA") = NDAImg.Images.Item(0)
                    End Try
                End If
            Next


            ' After a field was added or changed, the data source is set to Nothing first so the
            ' grid drops its old columns and builds new ones from oTable.
            If subfrmField.bFieldAddedOrChanged Then

                ListDataGridView.DataSource = Nothing
                ListDataGridView.DataSource() = oTable
            Else
                ListDataGridView.DataSource() = oTable
            End If
            ' A fresh currency manager is taken for the new table, so
            ' oCurrencymanager_PositionChanged follows the rebound rows.
            oCurrencyManager = Me.BindingContext(oTable)

            ListDataGridView.Columns("Id").Visible = False
            ListDataGridView.Columns("Status").Visible = False
            ListDataGridView.Columns("EmployeeId").Visible = False
            ListDataGridView.Columns("CompanyId").Visible = False
            If oTable.Columns.Contains("imgNDA") Then ListDataGridView.Columns("imgNDA").Visible = False
            ' Value columns are mapped to fields by StoreIndex, so field 3 is shown through column
            ' Value3. Scanner, record link and barcode values are hidden. An images field is shown
            ' through imgNDA under the field's name. Every other in-use field shows its own Value
            ' column under its name, and unused fields are hidden.
            For Each f As Types.Field In fh.Fields
                If f.IsInUse Then
                    Select Case f.FieldType
                        Case FieldTypes.scanner, FieldTypes.recordlink, FieldTypes.barcode
                            ListDataGridView.Columns("Value" & CStr(f.StoreIndex)).Visible = False
                        Case FieldTypes.images
                            ListDataGridView.Columns("imgNDA").Visible = True
                            ListDataGridView.Columns("imgNDA").HeaderText = f.Name
                            ListDataGridView.Columns("Value" & CStr(f.StoreIndex)).Visible = False
                        Case Else
                            ListDataGridView.Columns("Value" & CStr(f.StoreIndex)).HeaderText = f.Name
                    End Select
                    If f.IsEmployee Then
                        ' The display columns of an employee field are hidden.
                        For Each ef As Types.EmployeeField In f.EmployeeFields
                            ListDataGridView.Columns(ef.DisplayName).Visible = False
                        Next
                    End If
                Else

                    ListDataGridView.Columns("Value" & CStr(f.StoreIndex)).Visible = False
                End If
            Next

            ListDataGridView.Columns("RegDate").HeaderText = My.Resources.STATIC_REGTIME
            ListDataGridView.Columns("InDate").HeaderText = My.Resources.STATIC_INTIME
            ListDataGridView.Columns("OutDate").HeaderText = My.Resources.STATIC_OUTTIME
            ListDataGridView.Columns("GroupId").HeaderText = My.Resources.STATIC_GROUP
            ListDataGridView.Columns("Barcode").Visible = False
            ListDataGridView.Columns("MagnetCode").Visible = False
            ListDataGridView.Columns("Name").HeaderText = My.Resources.STATIC_COMPANY
            ListDataGridView.Columns("Employee").Visible = False
            ListDataGridView.Columns("Company").Visible = False
            ' Mono makes no grid column for a byte() column such as Picture and Document.
            If ListDataGridView.Columns.Contains("Picture") Then ListDataGridView.Columns("Picture").Visible = False
            If ListDataGridView.Columns.Contains("Document") Then ListDataGridView.Columns("Document").Visible = False
            ListDataGridView.Columns("Arrangement").Visible = False
            ListDataGridView.Columns("GNUsername").Visible = False
            ListDataGridView.Columns("GNPassword").Visible = False
            ListDataGridView.Columns("img").DisplayIndex = 0
            ListDataGridView.Columns("img").HeaderText = ""
            ListDataGridView.Columns("img").Frozen = True

            ' With no column sorted yet, sSortedColumn is Nothing and iSortOrder is still 0
            ' (Ascending), so the list defaults to newest InDate first. Otherwise the column and
            ' direction saved by ListDataGridView_Sorted are used.
            If sSortedColumn Is Nothing AndAlso iSortOrder = ComponentModel.ListSortDirection.Ascending Then
                ListDataGridView.Sort(ListDataGridView.Columns("InDate"), System.ComponentModel.ListSortDirection.Descending)
            Else
                ListDataGridView.Sort(ListDataGridView.Columns(sSortedColumn), iSortOrder)
            End If


            If ListDataGridView.RowCount > 0 Then
                ' The grid selects the first row when it is bound, so that row is deselected
                ' before the old selection is restored.
                ListDataGridView.Rows(0).Selected = False
            End If

            For Each i As Integer In SelectedRows.Keys
                If i < ListDataGridView.RowCount Then
                    ' A row is selected again only if the same index still holds the same Id. For
                    ' example, if row 2 had Id 57 and row 2 still holds Id 57 after the reload, it
                    ' is selected; if sorting or new data moved Id 57 elsewhere, it is left
                    ' unselected.
                    If ListDataGridView.Rows(i).Cells("Id").Value = SelectedRows(i) Then
                        ListDataGridView.Rows(i).Selected = True
                    End If
                End If
            Next

            lblCount.Text = My.Resources.STATIC_COUNT & ": " & CStr(ListDataGridView.RowCount)
            ' The flag is cleared only after a successful reload. If the reload fails, the next
            ' reload will rebuild the columns again.
            subfrmField.bFieldAddedOrChanged = False

            SelectedRows.Clear()

            Me.Cursor = Cursors.Default
            Call LockWindowUpdate(0)
            ' The saved position is restored last, after the grid has been unlocked.
            oCurrencyManager.Position = ix
            Exit Sub
        Catch ex As NullReferenceException
            Me.Cursor = Cursors.Default
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "subfrmLog.ReloadList()") & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation, "subfrmLog:ReloadList()")
            HandleError(ex.Message, 0, "subfrmLog.ReloadList()", 0, False)
            Exit Sub
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HandleError(ex.Message, 0, "subfrmLog.ReloadList()", 0, False)
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "subfrmLog.ReloadList()") & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation, "subfrmLog:ReloadList()")
            Exit Sub
        Finally
            ' Finally runs even after the Exit Sub calls above, so the window is always unlocked
            ' and the command's connection is closed and disposed, whether or not the reload
            ' succeeded.
            Call LockWindowUpdate(0)
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try


    End Sub

    Public Sub SelectAll()
        ListDataGridView.SelectAll()
        ListDataGridView.Refresh()
        ' Selecting everything can change whether any row is selected, so the item commands are
        ' updated straight away.
        UpdateItemButtons()
    End Sub

    Private Sub UpdateItemButtons()
        Try
            ' Print and delete are enabled only while at least one whole row is selected. Selected
            ' cells alone do not count.
            If ListDataGridView.SelectedRows.Count > 0 Then
                mnuPrintList.Enabled = True
                mnuPrintLabel.Enabled = True
                mnuPrintParking.Enabled = True
                mnuPrintBoth.Enabled = True
                mnuDelete.Enabled = True
            Else
                mnuPrintList.Enabled = False
                mnuPrintLabel.Enabled = False
                mnuPrintParking.Enabled = False
                mnuPrintBoth.Enabled = False
                mnuDelete.Enabled = False
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "subfrmLog:UpdateItemButtons()", 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
