' Shows the current location's employees in a grid, with filtering by company or by search
' criteria, and handles creating, editing, deleting, importing and exporting them. LoadEmployees
' builds a SearchEmployee with MakeSearch, fetches a DataSet through EmployeeDAC, binds its first
' table to the grid and takes a fresh CurrencyManager for it. Each position change copies the
' current row into oEmployee through oBinder. Edit and New pass an Employee to frmNewEmployee and
' write the result back into the bound row. LoadCBO must run before LoadEmployees because
' MakeSearch reads the combo values it fills.
Imports Guestbook.Types
Imports Guestbook.Data.Bind
Public Class subfrmEmployee
	''' <summary>
	''' True only while Load runs. While set, a selection change in cboCompanySelection does not
	''' reload, because binding that combo in LoadCBO raises SelectedIndexChanged before Load makes
	''' its own LoadEmployees call.
	''' </summary>
	Private bLoading As Boolean
	''' <summary>
	''' Filled by LoadEmployees from the same search as the grid's table. In this class it is read
	''' only by BindData.
	''' </summary>
	Private eList As New List(Of Employee)
	''' <summary>
	''' Replaced on every LoadEmployees by the manager for the new table. Because the field is
	''' WithEvents, reassigning it moves the PositionChanged handler to the new instance.
	''' </summary>
	Private WithEvents oCurrencyManager As CurrencyManager
	''' <summary>
	''' Holds the employee behind the grid's current row and is refreshed on each position change.
	''' Edit hands this same object to the dialog and writes it back into the row.
	''' </summary>
	Private WithEvents oEmployee As Employee
	''' <summary>
	''' Copies values between Employee objects and DataRows in both directions: SetValues fills the
	''' object from a row, and GetValuesIntoDataRow fills a row from the object.
	''' </summary>
	Private oBinder As DataSourceBinder
	''' <summary>
	''' The first table of the last fetched DataSet, used both as the grid's source and as the key
	''' for the BindingContext lookup.
	''' </summary>
	Private oTable As DataTable

	''' <summary>
	''' Runs each time this child form becomes active. It swaps in this form's menu, enables or
	''' disables every create and import action depending on whether colCompanies has entries, then
	''' rebuilds the combos and reloads the list filtered by company.
	''' </summary>
	Private Sub subfrmEmployee_Activated(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles Me.Activated

		' Replace the File-menu used by the current child class with that from the child class  
		ToolStripManager.RevertMerge(MDIMain.mnuMain)
		' RevertMerge comes first so that the menu merged by the previously active child is
		' removed and only mnuSearch's items are added.
		ToolStripManager.Merge(mnuSearch, MDIMain.mnuMain)

		' With no companies, New, Copy and both imports are disabled, while edit, delete and
		' export are left as they are.
		If colCompanies.Count = 0 Then
			btnNew.Enabled = False
			btnImportAD.Enabled = False
			btnImport.Enabled = False
			mnuImport.Enabled = False
			mnuImportAD.Enabled = False
			mnuNew.Enabled = False
			mnuNewCopy.Enabled = False
			tsmnuImport.Enabled = False
			tsmnuImportAD.Enabled = False
			tsmnuNew.Enabled = False
			tsmnuNewCopy.Enabled = False
		Else
			btnNew.Enabled = True
			btnImportAD.Enabled = True
			btnImport.Enabled = True
			mnuImport.Enabled = True
			tsmnuImport.Enabled = True
			mnuNew.Enabled = True
			mnuNewCopy.Enabled = True
			mnuImportAD.Enabled = True
			tsmnuImportAD.Enabled = True
			tsmnuNew.Enabled = True
			tsmnuNewCopy.Enabled = True
		End If
		
		' The combos are rebuilt before the reload so that MakeSearch reads their fresh values.
		' bLoading is False here, so rebinding cboCompanySelection can also fire its handler.
		LoadCBO()
		LoadEmployees(True)
	End Sub

	''' <summary>
	''' The employee and binder are created before anything can raise PositionChanged, because that
	''' handler uses both. Errors from the first load are shown in a message box, and the count
	''' label is set anyway.
	''' </summary>
	Private Sub subfrmEmployee_Load(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles MyBase.Load
		oEmployee = New Employee
		oBinder = New DataSourceBinder

		Me.Cursor = Windows.Forms.Cursors.WaitCursor
		' Set before LoadCBO so that binding cboCompanySelection does not start a second load.
		bLoading = True
		Try
			LoadCBO()

			LoadEmployees(True)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
		End Try
		lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
		bLoading = False
		Me.Cursor = Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' CurrencyManager.Current throws IndexOutOfRangeException when the list is empty (position
	''' -1). That exception is ignored, so oEmployee keeps its previous values.
	''' </summary>
	Private Sub oCurrencymanager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles oCurrencyManager.PositionChanged

		Try
			' Setting the datarowview from the selected row from the currencymanager
			Dim oDRV As DataRowView = oCurrencyManager.Current

			' Using the binder to set the values from the datarowview to the employee object.  This way we know the values beeing displayed.
			oBinder.SetValues(oEmployee, oDRV.Row, False)
		Catch ex As IndexOutOfRangeException
		Catch ex As Exception
			' Any other failure is passed to HandleError without a message box.
			HandleError(ex.Message, 0, "Employee.PositionChanged()", 0, False)
		End Try

	End Sub

	''' <summary>
	''' The "" value is the all-companies entry added by LoadCBO. In that case the new employee gets
	''' no company; otherwise it is pre-filled with the chosen company id. On OK, AddNew appends a
	''' row to oTable, and that row becomes Current.
	''' </summary>
	Private Sub btnNew_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles mnuNew.Click, tsmnuNew.Click, btnNew.Click

		If cboCompany.SelectedItem.Value = "" Then
			frmNewEmployee.EmployeeData = New Employee(EmployeeType.NonPreRegistered, InStatus.OutAllready)
		Else
			frmNewEmployee.EmployeeData = New Employee(EmployeeType.NonPreRegistered, InStatus.OutAllready, cboCompany.SelectedItem.Value)
		End If
		
		Dim dres As DialogResult = frmNewEmployee.ShowDialog(Me)
		If dres = Windows.Forms.DialogResult.OK Then
			Try

				oCurrencyManager.AddNew()
				Dim oDRV As DataRowView = oCurrencyManager.Current

				' The dialog's employee becomes the current-row object, so later edits work on it.
				oEmployee = frmNewEmployee.EmployeeData


				' Using the binder to set the values into the Datarowview from the employee object.
				oBinder.GetValuesIntoDataRow(oEmployee, oDRV.Row)

				' This code is used to display the name of the company.  Otherwise we get an empty value (or Id).
				If colCompanies.Count > 0 Then
					' CompanyName comes from the join and has no field on Employee, so it is
					' looked up by id. An id missing from colCompanies leaves the cell blank
					' instead of throwing.
					If colCompanies.ContainsKey(oEmployee.CompanyId) Then
						oDRV.Row("CompanyName") = colCompanies(oEmployee.CompanyId).Name
					End If
				End If
			Catch ex As IndexOutOfRangeException
			Catch ex As Exception
				HandleError(ex.Message, 0, "Employee.PositionChanged()", 0, False)
			End Try
		End If
	End Sub

    ''' <summary>
    ''' Acts only on a right click or a left double click over a cell. It moves the current row to
    ''' the clicked one so that a context menu or the DoubleClick edit uses that row's employee.
    ''' dblhit is an Integer (CInt(True) = -1, False = 0), and Or with the Boolean hit is nonzero
    ''' whenever either click applies.
    ''' </summary>
    Private Sub ListDataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListDataGridView.MouseDown
        Dim hit As Boolean = (e.Button = System.Windows.Forms.MouseButtons.Right)
        Dim dblhit As Integer = CInt((e.Button = System.Windows.Forms.MouseButtons.Left) AndAlso e.Clicks = 2)
        If (hit Or dblhit) Then
            Dim hti As System.Windows.Forms.DataGridView.HitTestInfo = Me.ListDataGridView.HitTest(e.X, e.Y)
            ' Click right mouse over cell in datagridview => select this cell
            If hti.Type = System.Windows.Forms.DataGridViewHitTestType.Cell AndAlso (Not Me.ListDataGridView.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected Or Me.ListDataGridView.SelectedRows.Count <= 1) Then
                Me.ListDataGridView.ClearSelection()
                Me.ListDataGridView.Rows(hti.RowIndex).Cells(hti.ColumnIndex).Selected = True
                Me.oCurrencyManager.Position = hti.RowIndex
                ' Called directly because setting Position raises PositionChanged only when the
                ' position actually changes, for example when the clicked row was already current.
                oCurrencymanager_PositionChanged(Me, New System.EventArgs)
            End If
        End If
    End Sub

	''' <summary>
	''' Requires at least one selected row. The dialog edits oEmployee, the current row's object,
	''' and on OK its values are written back into that same row.
	''' </summary>
	Private Sub btnEdit_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles ListDataGridView.DoubleClick, btnEdit.Click, mnuEdit.Click, tsmnuOpen.Click
		If ListDataGridView.SelectedRows.Count > 0 Then
			frmNewEmployee.EmployeeData = oEmployee
			Dim dres As DialogResult = frmNewEmployee.ShowDialog(Me)
			If dres = Windows.Forms.DialogResult.OK Then


				Try

					Dim oDRV As DataRowView = oCurrencyManager.Current

					' Using the binder to set the values into the Datarowview from the employee object.
					oBinder.GetValuesIntoDataRow(oEmployee, oDRV.Row)

				Catch ex As IndexOutOfRangeException
				Catch ex As Exception
					HandleError(ex.Message, 0, "Employee.PositionChanged()", 0, False)
				End Try

			End If
			lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
		End If

	End Sub

	''' <summary>
	''' The confirmation shows the selected-row count. Ids and rows are gathered into the dictionary
	''' first because removing grid rows changes SelectedRows. Dictionary.Add throws on a repeated
	''' key, so each selected row must carry a distinct Id.
	''' </summary>
	Private Sub btnDelete_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles mnuDelete.Click, tsmnuDelete.Click, btnDelete.Click

		If MsgBox(PMSG(My.Resources.QUESTION_IN_DELETE, ListDataGridView.SelectedRows.Count), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			Dim _dic As New Dictionary(Of String, DataGridViewRow)
			If ListDataGridView.SelectedRows.Count > 0 Then
				For i As Integer = 0 To ListDataGridView.SelectedRows.Count - 1
					_dic.Add(CStr(ListDataGridView.SelectedRows(i).Cells("Id").Value), ListDataGridView.SelectedRows(i))
				Next

				For Each kvp As KeyValuePair(Of String, DataGridViewRow) In _dic
					Dim _id As String = kvp.Key
					' Each employee is deleted through EmployeeDAC before its grid row is removed.
					Guestbook.DataAccess.EmployeeDAC.Delete(_id)
					ListDataGridView.Rows.Remove(kvp.Value)
				Next
			End If
			lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
		End If
	End Sub

	''' <summary>
	''' After a successful import, the list reloads with the search-tab criteria (compOnly False),
	''' not the company filter.
	''' </summary>
	Private Sub btnImport_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles btnImport.Click, mnuImport.Click, tsmnuImport.Click
		Dim frm As New frmImportEmployee

		If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			LoadEmployees(False)

			lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
		End If
	End Sub

	Private Sub btnImportAD_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles btnImportAD.Click, tsmnuImportAD.Click, mnuImportAD.Click
		Dim frm As New frmImportAD

		If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			LoadEmployees(False)

			lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
		End If
	End Sub

	''' <summary>
	''' This button and btnRunSearch both reload using the search-tab criteria and then refresh the
	''' count.
	''' </summary>
	Private Sub btnSearch_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles btnSearch.Click
		LoadEmployees(False)
		lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
	End Sub

	Private Sub btnRunSearch_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles btnRunSearch.Click
		LoadEmployees(False)
		lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
	End Sub

	Private Sub Exit_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles tsmnuExit.Click
		' Ends the whole application, not just this child form.
		Application.Exit()
	End Sub

	Private Sub SelectAll_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles mnuSelectAll.Click, tsmnuSelectAll.Click
		ListDataGridView.SelectAll()
		ListDataGridView.Refresh()
	End Sub

	Private Sub ExportToClipBoard_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles tsmnuEksportToClipboard.Click, mnuExportToClipboard.Click
		CopyToClipBoardAsText()
	End Sub

	''' <summary>
	''' Exports only when the chosen name ends in .xls or .xlsx. The search-tab query is run again,
	''' so the file holds the query result rather than the grid's current rows or selection.
	''' </summary>
	Private Sub mnuExportToExcel_Click(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles mnuExportToExcel.Click
		Dim dlgRes As DialogResult = sfdExcel.ShowDialog(MDIMain)
		If dlgRes = Windows.Forms.DialogResult.OK AndAlso (sfdExcel.FileName.EndsWith(".xls") Or sfdExcel.FileName.EndsWith(".xlsx")) Then

			Dim sSql As SearchEmployee = MakeSearch(False)
			Dim dsEmployees As DataSet = Guestbook.DataAccess.EmployeeDAC.GetData(sSql)

			Dim Retval As String = SaveToExcel(dsEmployees, sfdExcel.FileName)
			' An empty string from SaveToExcel counts as success, and the file is then opened with
			' its associated application.
			If Retval <> "" Then
				MsgBox(Retval, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
			Else
				Process.Start(sfdExcel.FileName)
			End If
		End If

	End Sub

	''' <summary>
	''' Only the '%' key is handed to frmext.HandleKeyPress; every other key is left alone.
	''' </summary>
	Private Sub SearchText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchText.KeyPress, txtFieldText.KeyPress
		If e.KeyChar = "%"c Then
			frmext.HandleKeyPress(sender, e)
		End If
	End Sub

	Private Sub cboCompanySelection_SelectedIndexChanged(ByVal sender As Object, ByVal  e  As System.EventArgs) Handles cboCompanySelection.SelectedIndexChanged
		' Reloads filtered by the chosen company unless the form is still loading. The label is
		' updated in both cases.
		If Not bLoading Then LoadEmployees(True)
		lblCount.Text = My.Resources.STATIC_COUNT & ": " & ListDataGridView.RowCount
	End Sub

    ''' <summary>
    ''' The size is saved to settings, and the reload reads it back in LoadEmployees, which applies
    ''' the font and checks the matching option again.
    ''' </summary>
    Private Sub optFontSize1_Click(sender As Object, e As System.EventArgs) Handles optFontSize1.Click
        ListDataGridView.Font = New Font("MS Sans Serif", 8, FontStyle.Regular)
        My.Settings.EmployeeListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            ' Index 0 is the all-companies entry. Index 1 and up reload filtered by company;
            ' index 0 reloads with the search-tab criteria.
            If cboCompanySelection.SelectedIndex > 0 Then
                LoadEmployees(True)
            Else
                LoadEmployees(False)
            End If
        Else
            LoadEmployees(False)
        End If
    End Sub

    ''' <summary>
    ''' Same as optFontSize1, at 10 points.
    ''' </summary>
    Private Sub optFontSize2_Click(sender As Object, e As System.EventArgs) Handles optFontSize2.Click
        ListDataGridView.Font = New Font("MS Sans Serif", 10, FontStyle.Regular)
        My.Settings.EmployeeListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            If cboCompanySelection.SelectedIndex > 0 Then
                LoadEmployees(True)
            Else
                LoadEmployees(False)
            End If
        Else
            LoadEmployees(False)
        End If
    End Sub

    ''' <summary>
    ''' Same as optFontSize1, at 12 points.
    ''' </summary>
    Private Sub optFontSize3_Click(sender As Object, e As System.EventArgs) Handles optFontSize3.Click
        ListDataGridView.Font = New Font("MS Sans Serif", 12, FontStyle.Regular)
        My.Settings.EmployeeListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            If cboCompanySelection.SelectedIndex > 0 Then
                LoadEmployees(True)
            Else
                LoadEmployees(False)
            End If
        Else
            LoadEmployees(False)
        End If
    End Sub

    ''' <summary>
    ''' Same as optFontSize1, at 14 points.
    ''' </summary>
    Private Sub optFontSize4_Click(sender As Object, e As System.EventArgs) Handles optFontSize4.Click
        ListDataGridView.Font = New Font("MS Sans Serif", 14, FontStyle.Regular)
        My.Settings.EmployeeListFontSize = ListDataGridView.Font.Size
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            If cboCompanySelection.SelectedIndex > 0 Then
                LoadEmployees(True)
            Else
                LoadEmployees(False)
            End If
        Else
            LoadEmployees(False)
        End If
    End Sub

	''' <summary>
	''' Each selected row is turned into an Employee through oBinder, and its ToString is inserted
	''' at the front, with a newline before every later row. Rows A then B give "B", newline, "A":
	''' the text is in reverse of the SelectedRows enumeration.
	''' </summary>
	Public Sub CopyToClipBoardAsText()
		Dim res As New Text.StringBuilder
		Dim iCount As Short = 0
		Try
			For Each dr As DataGridViewRow In ListDataGridView.SelectedRows
				If dr.Selected Then
					If iCount > 0 Then
						res.Insert(0, Environment.NewLine)
					End If
					' The text is built from the grid row's own data, so it follows the grid's
					' order and edits.
					Dim oRowEmployee As New Employee
					oBinder.SetValues(oRowEmployee, CType(dr.DataBoundItem, DataRowView).Row, False)
					res.Insert(0, oRowEmployee.ToString)
					iCount = CShort(iCount + 1)
				End If
			Next

			If res.ToString IsNot Nothing Then
				My.Computer.Clipboard.Clear()
				' With no rows selected the text is empty. Clipboard.SetText rejects an empty
				' string with ArgumentNullException, which lands in the first catch.
				My.Computer.Clipboard.SetText(Trim(res.ToString))
			End If

		Catch ex As ArgumentNullException
			HandleError(ex.Message, 0, "CopyToClipBoard", 0, False)
			MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
		Catch ex As Exception
			HandleError(ex.Message, 0, "CopyToClipBoard", 0, False)
			MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
		End Try
	End Sub

#Region " Private subs/functions "

	''' <summary>
	''' Fills the company combos with an all-companies entry (value "") followed by the location's
	''' companies as id and name. It also fills the company-mode, field-mode and field combos used
	''' by MakeSearch.
	''' </summary>
	Private Sub LoadCBO()
		' Each company combo binds its own copy of this list in the form's BindingContext, so they
		' keep separate positions.
		Dim cboCompaniesEnrtries As New ArrayList
		Dim eDefCompany As New ValueDescriptionPair("", My.Resources.STATIC_CBO_STATUSALL)
		cboCompaniesEnrtries.Add(eDefCompany)

		Dim oCompany As Company
		For Each oCompany In DataAccess.LocationDAC.Location(My.Settings.Location).Companies
			eDefCompany = New ValueDescriptionPair(oCompany.ID, oCompany.Name)
			cboCompaniesEnrtries.Add(eDefCompany)
		Next
		cboCompany.DataSource = cboCompaniesEnrtries
		cboCompany.DisplayMember = "Description"
		cboCompany.ValueMember = "Value"

		cboCompanySelection.DataSource = New ArrayList(cboCompaniesEnrtries)
		cboCompanySelection.DisplayMember = "Description"
		cboCompanySelection.ValueMember = "Value"

		cboCompanyMode.Items.Clear()
		cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_LIKE)
		cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_NOTLIKE)
		cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_ISEMPTY)
		cboCompanyMode.Items.Add(My.Resources.STATIC_CBO_ISNOTEMPTY)

		' Values 0 to 3 are the field match modes that MakeSearch passes on as FieldMatchMode.
		Dim Source As New List(Of ValueDescriptionPair)
		Source.Add(New ValueDescriptionPair(0, My.Resources.STATIC_CBO_LIKE))
		Source.Add(New ValueDescriptionPair(1, My.Resources.STATIC_CBO_NOTLIKE))
		Source.Add(New ValueDescriptionPair(2, My.Resources.STATIC_CBO_CONTAINS))
		Source.Add(New ValueDescriptionPair(3, My.Resources.STATIC_CBO_NOTCONTAINS))
		cboFieldMode.DisplayMember = "Description"
		cboFieldMode.ValueMember = "Value"
		' DisplayMember and ValueMember are set before DataSource, so the combo never shows the
		' pairs' raw ToString.
		cboFieldMode.DataSource = Source

		Dim SourceField As New List(Of ValueDescriptionPair)
		SourceField.Add(New ValueDescriptionPair("Name", My.Resources.STATIC_NAME))
		SourceField.Add(New ValueDescriptionPair("Firstname", My.Resources.STATIC_FIRSTNAME))
		SourceField.Add(New ValueDescriptionPair("Lastname", My.Resources.STATIC_LASTNAME))
		SourceField.Add(New ValueDescriptionPair("Department", My.Resources.STATIC_DEPARTMENT))
		SourceField.Add(New ValueDescriptionPair("Title", My.Resources.STATIC_TITLE))
		SourceField.Add(New ValueDescriptionPair("Phone", My.Resources.STATIC_PHONE))
		SourceField.Add(New ValueDescriptionPair("HomePhone", My.Resources.STATIC_HOMEPHONE))
		SourceField.Add(New ValueDescriptionPair("Mobile", My.Resources.STATIC_MOBILE))
		SourceField.Add(New ValueDescriptionPair("MailAddress", My.Resources.STATIC_EMAIL))
		SourceField.Add(New ValueDescriptionPair("WebAddress", My.Resources.STATIC_WEB))
		cboField.DisplayMember = "Description"
		cboField.ValueMember = "Value"
		cboField.DataSource = SourceField

		' Defaults to index 2, the contains entry, when nothing is selected yet.
		If cboFieldMode.SelectedIndex = -1 And cboFieldMode.Items.Count > 0 Then cboFieldMode.SelectedIndex = 2

	End Sub

	''' <summary>
	''' Applies the saved font first; only 8, 10, 12 and 14 change it, and any other setting leaves
	''' the font and options as they are. It then runs one search for both the DataSet and eList,
	''' rebinds the grid, sets headers, hides columns and syncs oEmployee.
	''' </summary>
	Private Sub LoadEmployees(ByVal compOnly As Boolean)
		Select Case My.Settings.EmployeeListFontSize
			Case 8
				ListDataGridView.Font = New Font("MS Sans Serif", 8, FontStyle.Regular)
				optFontSize1.Checked = True
			Case 10
				ListDataGridView.Font = New Font("MS Sans Serif", 10, FontStyle.Regular)
				optFontSize2.Checked = True
			Case 12
				ListDataGridView.Font = New Font("MS Sans Serif", 12, FontStyle.Regular)
				optFontSize3.Checked = True
			Case 14
				ListDataGridView.Font = New Font("MS Sans Serif", 14, FontStyle.Regular)
				optFontSize4.Checked = True
		End Select

		Dim dsEmployees As DataSet
		Dim sSql As SearchEmployee = MakeSearch(compOnly)
		dsEmployees = Guestbook.DataAccess.EmployeeDAC.GetData(sSql)

		' Only the first table of the DataSet is used.
		oTable = dsEmployees.Tables(0)

		' The grid shows the DataSet while eList holds the same search as a list. Both come from
		' the same search.
		eList = Guestbook.DataAccess.EmployeeDAC.GetList(sSql)

		If ListDataGridView.DataSource Is Nothing Then
			ListDataGridView.DataSource = oTable

		Else
			' Setting Nothing first makes the grid generate its columns again from the new table.
			ListDataGridView.DataSource = Nothing
			ListDataGridView.DataSource = oTable
		End If

		' The manager is looked up by oTable, the same object the grid is bound to, so both share
		' one position.
		oCurrencyManager = CType(BindingContext(oTable), CurrencyManager)

		' Each named column must exist in the table, since Columns(name) returns Nothing for an
		' unknown name and the property access then throws.
		ListDataGridView.Columns("Name").HeaderText = My.Resources.STATIC_NAME
		ListDataGridView.Columns("Firstname").HeaderText = My.Resources.STATIC_FIRSTNAME
		ListDataGridView.Columns("Lastname").HeaderText = My.Resources.STATIC_LASTNAME
		ListDataGridView.Columns("Department").HeaderText = My.Resources.STATIC_DEPARTMENT
		ListDataGridView.Columns("Title").HeaderText = My.Resources.STATIC_TITLE
		ListDataGridView.Columns("Phone").HeaderText = My.Resources.STATIC_PHONE
		ListDataGridView.Columns("HomePhone").HeaderText = My.Resources.STATIC_HOMEPHONE
		ListDataGridView.Columns("Mobile").HeaderText = My.Resources.STATIC_MOBILE
		ListDataGridView.Columns("MailAddress").HeaderText = My.Resources.STATIC_EMAIL
		ListDataGridView.Columns("WebAddress").HeaderText = My.Resources.STATIC_WEB
		ListDataGridView.Columns("CompanyName").HeaderText = My.Resources.STATIC_COMPANY
		ListDataGridView.Columns("RegDate").HeaderText = My.Resources.STATIC_REGTIME

		ListDataGridView.Columns("Id").Visible = False
		ListDataGridView.Columns("UserId").Visible = False
		ListDataGridView.Columns("EmployeeNo").Visible = False
		ListDataGridView.Columns("RegFunction").Visible = False
		ListDataGridView.Columns("Barcode").Visible = False
		' Mono sizes columns from every cell, a hidden one too, and cannot format an empty image cell.
		ListDataGridView.Columns.Remove("img")
		ListDataGridView.Columns("CompanyId").Visible = False
		ListDataGridView.Columns("InStatus").Visible = False
		ListDataGridView.Columns("InDate").Visible = False
		ListDataGridView.Columns("OutDate").Visible = False
		ListDataGridView.Columns("WebAddress").Visible = False

		' Called explicitly because binding a new table can leave the position at 0 without
		' raising PositionChanged, which would keep oEmployee stale.
		oCurrencymanager_PositionChanged(Me, New System.EventArgs)
	End Sub

	''' <summary>
	''' With compOnly True, only the cboCompanySelection company is used, and "" gives an empty
	''' search. Otherwise text, company-with-mode and field criteria are each added only when their
	''' inputs are filled. colCompanies is indexed by the combo value, which throws if the id is not
	''' a key.
	''' </summary>
	Private Function MakeSearch(ByVal compOnly As Boolean) As SearchEmployee
		Dim search As New SearchEmployee
		If compOnly Then
			If cboCompanySelection.SelectedValue <> "" Then
				' Only search in selected company
				search.Company = colCompanies(CStr(cboCompanySelection.SelectedValue))
				search.CompanyMatchMode = MatchMode.IsLike
			End If
			Return search
		End If

		If txtSearchText.Text <> "" Then
			search.Text = txtSearchText.Text
		End If

		If cboCompany.SelectedValue <> "" And cboCompanyMode.SelectedIndex <> -1 Then
			search.Company = colCompanies(CStr(cboCompany.SelectedValue))
			' LoadCBO lists the modes in the order of their values: like, not like, is empty, is not empty.
			search.CompanyMatchMode = CStr(cboCompanyMode.SelectedIndex)
		End If

		' The field criterion needs a field, a mode and non-empty text. The mode is the 0 to 3
		' value from LoadCBO, so "contains" is stored as "2".
		If cboField.SelectedValue <> "" And Not cboFieldMode.SelectedValue Is Nothing And Not txtFieldText.Text = "" Then
			search.Field = CStr(cboField.SelectedValue)
			search.FieldMatchMode = CStr(cboFieldMode.SelectedValue)
			search.FieldValue = txtFieldText.Text
		End If
		Return search
	End Function

	''' <summary>
	''' Builds a parameterised query joining Employees with Company. bFoundCrit stays True until the
	''' first criterion writes " Where "; every later one writes " And ". User input goes in only as
	''' parameters.
	''' </summary>
	Private Function MakeCommand() As SqlClient.SqlCommand
		Dim cmd As New SqlClient.SqlCommand
		Dim sqlStr As New Text.StringBuilder
		sqlStr.Append("Select Employees.*, Company.Name as CompanyName From Employees Inner Join Company ON Employees.CompanyId = Company.Id")

		' Generate a where clause based on search criterias
		Dim bFoundCrit As Boolean = True
		If cboCompanySelection.SelectedValue <> "" Then
			If bFoundCrit Then
				sqlStr.Append(" Where ")
				bFoundCrit = False
			Else
				sqlStr.Append(" and ")
			End If
			Dim SelectValue As String = CStr(cboCompanySelection.SelectedValue)
			sqlStr.Append("CompanyId = @CompanyId")
			cmd.Parameters.AddWithValue("@CompanyId", SelectValue)
		End If

		If txtSearchText.Text <> "" Then
			If bFoundCrit Then
				sqlStr.Append(" Where ")
				bFoundCrit = False
			Else
				sqlStr.Append(" And ")
			End If
			' The stripped text is wrapped in % on both sides, so it matches any substring of the
			' listed columns or of the company name.
			Dim SelectValue As String = StripIllegals(txtSearchText.Text, 0)
            sqlStr.Append("(Name Like @SearchText" & _
                            " Or Title Like @SearchText" & _
                            " Or Department Like @SearchText" & _
                            " Or Phone Like @SearchText" & _
                            " Or HomePhone Like @SearchText" & _
                            " Or Mobile Like @SearchText" & _
                            " Or MailAddress Like @SearchText" & _
                            " Or WebAddress Like @SearchText" & _
                            " Or RegDate Like @SearchText" & _
                            " Or CompanyId In (Select CompanyId From Company Where Name Like @SearchText)" & _
                            ")")
			cmd.Parameters.AddWithValue("@SearchText", "%" & SelectValue & "%")

		End If

		If cboCompany.SelectedValue <> "" And cboCompanyMode.SelectedValue <> "" Then
			If bFoundCrit Then
				sqlStr.Append(" Where ")
				bFoundCrit = False
			Else
				sqlStr.Append(" And ")
			End If
			Dim SelectValue As String = CStr(cboCompanySelection.SelectedValue)
			Dim iSelectState As Object = cboCompanyMode.SelectedValue
			' Modes 0 and 1 compare CompanyId by substring, while 2 and 3 test for NULL and add no
			' parameter.
			If iSelectState = 0 Then ' Like
				sqlStr.Append("CompanyId Like @CompanyLike")
				cmd.Parameters.AddWithValue("@CompanyLike", "%" & SelectValue & "%")
			ElseIf iSelectState = 1 Then ' NotLike 
				sqlStr.Append("CompanyId Not Like @CompanyLike")
				cmd.Parameters.AddWithValue("@CompanyLike", "%" & SelectValue & "%")
			ElseIf iSelectState = 2 Then 'Is Empty
				sqlStr.Append("CompanyId IS NULL")
			ElseIf iSelectState = 3 Then 'Is Not Empty
				sqlStr.Append("CompanyId IS NOT NULL")
			End If
		End If

		' The location clause is always added last, so every query is limited to
		' My.Settings.Location. With no other criteria the text ends in " Where Company.LocationId
		' = @LocId".
		If bFoundCrit Then
			sqlStr.Append(" Where ")
			bFoundCrit = False
		Else
			sqlStr.Append(" And ")
		End If

		sqlStr.Append("Company.LocationId = @LocId")
		cmd.Parameters.AddWithValue("@LocId", My.Settings.Location)

		cmd.CommandText = sqlStr.ToString
		Return cmd
	End Function

	''' <summary>
	''' Binds the grid to eList instead of oTable, clearing the old source first as LoadEmployees
	''' does.
	''' </summary>
	Private Sub BindData()

		If ListDataGridView.DataSource Is Nothing Then
			ListDataGridView.DataSource = eList
		Else
			' Clear the datasource to reset the dataGrid column template
			ListDataGridView.DataSource = Nothing
			ListDataGridView.DataSource = eList
		End If

	End Sub

#End Region

End Class
