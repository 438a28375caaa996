' Imports visitor entries from a delimited text file or an .xlsx sheet. The user pairs each in-use
' guest field with a column of the file. The left list, lvfld, holds one row per in-use field from
' fh.Fields, plus optional Barcode and RegDate rows. The right list, lvxl, holds the file's header
' columns. Connecting a pair stores the column position on the field row as a subitem named
' "Col_n". Changing the path or the separator rebuilds lvxl, and choosing a company reloads the
' employee list, whose current row is copied into oEmployee. On OK, Importer or ImporterXL turns
' every data row into an Entry through those mappings and saves it, and the abort flags decide
' whether the form closes.
Imports LANBETEC.Guestbook.Proxy
Imports LANBETEC.Guestbook.Utilities
Imports Guestbook.Types
Imports Guestbook.Data
Imports System.Windows.Forms

''' <summary>
''' Both lists are built only when needed, guarded by bFieldsLoaded and bxlFieldsLoaded, so a
''' listing is rebuilt only when its flag is cleared or a reload is forced.
''' </summary>
Friend Class frmImport

    ''' <summary>
    ''' True once lvfld holds the field rows; SetupListing skips its rebuild while this is set
    ''' unless bForceReload is passed.
    ''' </summary>
    Public bFieldsLoaded As Boolean
    ''' <summary>
    ''' True once lvxl holds the header columns; SetupXLListing does nothing while it is set, so
    ''' callers clear it before asking for a fresh listing.
    ''' </summary>
    Public bxlFieldsLoaded As Boolean
    Public bFieldAddedOrChanged As Boolean
    ''' <summary>
    ''' Set when the user declines generated barcodes during an import; cmdOk_Click then keeps the
    ''' form open. Importer clears it only after a complete pass over the lines.
    ''' </summary>
    Public bAbort As Boolean
    ''' <summary>
    ''' Set by GetListFromFile and GetListFromXLFile when called with an empty path, cleared after a
    ''' successful read; cmdOk_Click keeps the form open while it is set.
    ''' </summary>
    Public bAbort2 As Boolean

    Dim curFp As Types.Field
    ''' <summary>
    ''' Shared row variable: the checkbox handlers and SetupListing assign newly added rows to it,
    ''' and both importers use it as their For Each variable over lvfld.
    ''' </summary>
    Dim li As ListViewItem

    ''' <summary>
    ''' True while frmImport_Load binds the combos, so cboCompany_SelectedIndexChanged does not
    ''' reload employees in the middle of loading.
    ''' </summary>
    Private bLoading As Boolean
    ''' <summary>
    ''' Tracks the current row of oTable as shown by cboEmployee; being WithEvents, reassigning it
    ''' moves the PositionChanged handler to the new table's manager.
    ''' </summary>
    Private WithEvents oCurrencyManager As System.Windows.Forms.CurrencyManager
    ''' <summary>
    ''' The employee picked in cboEmployee; every imported entry is tied to it, and fields flagged
    ''' IsEmployee take its name instead of a file value.
    ''' </summary>
    Private WithEvents oEmployee As Types.Employee

    ''' <summary>
    ''' Copies the current employee DataRow onto oEmployee in oCurrencymanager_PositionChanged.
    ''' </summary>
    Private oBinder As Data.Bind.DataSourceBinder

    ''' <summary>
    ''' Employee rows of the selected company and the binding source for cboEmployee.
    ''' </summary>
    Private oTable As System.Data.DataTable

    ''' <summary>
    ''' Licence read again for each imported row to decide whether login credentials are created for
    ''' the entry.
    ''' </summary>
    Private lk As LicenceKey

    ''' <summary>
    ''' Adding the Barcode row and focusing it lets the user map it straight away with Connect,
    ''' which acts on lvfld.FocusedItem. The key "Barcode" is what both importers search for.
    ''' </summary>
    Private Sub chkOwnBarCode_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOwnBarCode.CheckStateChanged
        If chkOwnBarCode.CheckState = CheckState.Checked Then
            li = lvfld.Items.Add("Barcode", PMSG(My.Resources.STATIC_BARCODE), "")
            lvfld.FocusedItem = lvfld.Items(lvfld.Items.Count - 1)
            lvfld.Focus()
        Else
            ' The count guard keeps the rows built from fh.Fields. The Barcode row is removed by
            ' its key, so a RegDate row added after it stays.
            If lvfld.Items.Count > fh.iInUseCount Then lvfld.Items.RemoveByKey("Barcode")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the barcode row, keyed "RegDate". Once mapped, it gives each entry its
    ''' registration time from the file; left unmapped, entries keep the current time.
    ''' </summary>
    Private Sub chkRegDate_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegDate.CheckStateChanged
        If chkRegDate.CheckState = CheckState.Checked Then
            li = lvfld.Items.Add("RegDate", PMSG(My.Resources.STATIC_REGTIME), "")
            lvfld.FocusedItem = lvfld.Items(lvfld.Items.Count - 1)
            lvfld.Focus()
        Else
            If lvfld.Items.Count > fh.iInUseCount Then lvfld.Items.RemoveByKey("RegDate")
        End If
    End Sub


    ''' <summary>
    ''' Hides rather than closes, so this instance keeps its path, separator and mappings, and its
    ''' Load handler does not run again if the same instance is shown later.
    ''' </summary>
    Private Sub btnAvbryt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The path can only be set through this dialog, because frmImport_Load disables txtFilePath.
    ''' </summary>
    Private Sub btnFindPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnFindPath.Click
        BrowseForCVS()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the path unchanged. When a new file name is set,
    ''' txtFilePath_TextChanged fires, reads the file and rebuilds the header list.
    ''' </summary>
    Private Sub BrowseForCVS()
        Try

            cdsOpen.Title = PMSG(My.Resources.STATIC_BROWSEFOR_EXCELIMPORT)
            cdsOpen.Filter = PMSG(My.Resources.STATIC_BROWSEFOR_EXCELIMPORT_EXT)
            If Not cdsOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then Exit Sub
            txtFilePath.Text = cdsOpen.FileName

        Catch excep As Exception
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:cmdFindPath_Click()") & System.Environment.NewLine & excep.Message)
            HandleError(excep.Message, 0, "frmImport:cmdFindPath_Click())")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the mapping from the focused field row. SubItems(0) is the label itself, so a count
    ''' of 1 means nothing is mapped and there is nothing to remove.
    ''' </summary>
    Private Sub cmdKobleFra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDisconnect.Click
        If Not lvfld.FocusedItem Is Nothing AndAlso Not lvfld.FocusedItem.SubItems.Count = 1 Then
            lvfld.FocusedItem.SubItems.RemoveAt(1)
            lvfld.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' A forced SetupListing rebuilds every field row from fh.Fields, which drops all mappings.
    ''' That includes the employee name on employee rows, which returns on the next employee
    ''' position change.
    ''' </summary>
    Private Sub cmdKobleFraAlle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDisconnectAll.Click
        Call SetupListing(True)

    End Sub

    ''' <summary>
    ''' Maps rows by matching labels to header texts, ignoring case: row "Email" and header "EMAIL"
    ''' at position 2 get subitem "Col_2". A row that matches several headers keeps the last one,
    ''' since each match replaces the earlier one. Both lists show blanks with the same placeholder,
    ''' so an unnamed field pairs with a blank header.
    ''' </summary>
    Private Sub btnConnectByName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectByName.Click
        For Each flditem As ListViewItem In Me.lvfld.Items
            For Each xlitem As ListViewItem In lvxl.Items
                If flditem.Text.ToUpper = xlitem.Text.ToUpper Then
                    If Not flditem Is Nothing And Not flditem.SubItems.Count = 1 Then
                        flditem.SubItems.RemoveAt(1)
                    End If
                    Dim tSub As New ListViewItem.ListViewSubItem
                    tSub.Text = xlitem.Text
                    ' The position in lvxl is the column index the importers read from each split
                    ' line or sheet row.
                    tSub.Name = "Col_" & xlitem.Index
                    ' Copies the row's Tag onto the subitem, where the importers look up
                    ' IsEmployee in fh.Fields.
                    tSub.Tag = flditem.Tag
                    flditem.SubItems.Add(tSub)
                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Maps the focused field row to the focused header, replacing any earlier mapping; nothing
    ''' happens unless both lists have a focused item.
    ''' </summary>
    Private Sub cmdKobleTil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnConnect.Click
        If Not lvfld.FocusedItem Is Nothing And Not lvxl.FocusedItem Is Nothing Then
            If Not lvfld.FocusedItem Is Nothing And Not lvfld.FocusedItem.SubItems.Count = 1 Then
                lvfld.FocusedItem.SubItems.RemoveAt(1)
            End If
            Dim tSub As New ListViewItem.ListViewSubItem
            tSub.Text = lvxl.FocusedItem.Text
            tSub.Name = "Col_" & lvxl.FocusedItem.Index
            tSub.Tag = lvfld.FocusedItem.Tag
            lvfld.FocusedItem.SubItems.Add(tSub)
        End If

    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOk.Click
        ' Both selections are required because every entry is saved with that company and
        ' employee; otherwise a message is shown and nothing is read.
        If cboCompany.SelectedIndex <> -1 AndAlso cboEmployee.SelectedIndex <> -1 Then
            ' No file chosen: GetListFromFile asks for one and sets bAbort2, so the form stays open.
            If txtFilePath.Text = "" Then
                GetListFromFile(txtFilePath.Text)
                Exit Sub
            End If
            ' The wait cursor and progress bar stay up for the whole import, which runs on the UI
            ' thread.
            Me.Cursor = Cursors.WaitCursor
            pbImport.Visible = True

            ' Text files give every non-blank line, header first; .xlsx gives a single line of
            ' joined captions. For .xlsx this collection is not used further, because Importer
            ' passes control to ImporterXL, which reads the sheet itself.
            Dim colOptions As Object

            Dim fi As New System.IO.FileInfo(txtFilePath.Text)

            Select Case fi.Extension
                Case ".csv"
                    colOptions = GetListFromFile(txtFilePath.Text)
                    ' bxlFieldsLoaded is normally already True here, so SetupXLListing leaves lvxl
                    ' and the positions stored in the mappings unchanged.
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True
                Case ".xlsx"
                    colOptions = GetListFromXLFile(txtFilePath.Text)
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True
                Case Else
                    colOptions = GetListFromFile(txtFilePath.Text)
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True

            End Select
            ' Importer and ImporterXL catch their own errors, so the cursor and progress bar below
            ' are reset whether the import finished or stopped.
            Call Importer(colOptions)
            Me.Cursor = Cursors.Default
            pbImport.Visible = False

            ' The form closes only when neither the user stopped the import nor a file read was
            ' refused; otherwise it stays open so the user can adjust and retry.
            If Not bAbort And Not bAbort2 Then
                Me.Close()
            End If
        Else
            MsgBox("Du må velge firma og ansatt som besøk skal importeres til!", MsgBoxStyle.Information)

        End If
    End Sub
    ''' <summary>
    ''' Resets the list flags, builds the field list, reloads the header list if a path is already
    ''' set, and binds the company, group and employee combos.
    ''' </summary>
    Private Sub frmImport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.bLoading = True
        Me.txtFilePath.Enabled = False
        bFieldsLoaded = False
        bxlFieldsLoaded = False
        bFieldAddedOrChanged = False
        Me.oEmployee = New Guestbook.Types.Employee
        Me.oBinder = New Guestbook.Data.Bind.DataSourceBinder


        If fh.iInUseCount <> lvfld.Items.Count Then bFieldsLoaded = False
        If lvxl.Items.Count = 0 Then bxlFieldsLoaded = False

        Try
            ' bFieldsLoaded was cleared above and can only be cleared again by the previous
            ' checks, so this always rebuilds lvfld with a forced reload.
            If Not bFieldsLoaded Or bFieldAddedOrChanged Then SetupListing(True)
            Dim colOptions As New Collection
            ' A path already present when Load runs has its header read, so lvxl matches that
            ' file.
            If bxlFieldsLoaded = False And txtFilePath.Text <> "" Then
                Dim fi As New System.IO.FileInfo(txtFilePath.Text)
                Select Case fi.Extension
                    Case ".csv"
                        colOptions = GetListFromFile(txtFilePath.Text)
                        Call SetupXLListing(colOptions)
                        bxlFieldsLoaded = True
                    Case ".xlsx"
                        colOptions = GetListFromXLFile(txtFilePath.Text)
                        Call SetupXLListing(colOptions)
                        bxlFieldsLoaded = True
                    Case ".xls"
                        colOptions = GetListFromFile(txtFilePath.Text)
                        Call SetupXLListing(colOptions)
                        bxlFieldsLoaded = True
                    Case Else
                        colOptions = GetListFromFile(txtFilePath.Text)
                        Call SetupXLListing(colOptions)
                        bxlFieldsLoaded = True
                End Select
            End If
            ' Binding the company list can raise SelectedIndexChanged; bLoading makes that handler
            ' skip, and the employee binding is done once below instead.
            cboCompany.DataSource = DataAccess.LocationDAC.Location(My.Settings.Location).Companies
            cboGroup.DataSource = globalsettings.GroupList

            If cboCompany.SelectedIndex <> -1 Then

                ' SelectedValue of the company combo is the key EmployeeDAC.GetData uses to fetch
                ' that company's employees; the first table of the result is bound.
                Me.oTable = DataAccess.EmployeeDAC.GetData(Me.cboCompany.SelectedValue).Tables(0)

                Me.cboEmployee.DataSource = Nothing
                Me.cboEmployee.DataSource = Me.oTable
                Me.cboEmployee.DisplayMember = "Name"
                Me.cboEmployee.ValueMember = "Id"
                ' The manager taken from the form's BindingContext for oTable is the one
                ' cboEmployee moves, so its PositionChanged follows the employee selection.
                Me.oCurrencyManager = CType(MyBase.BindingContext.Item(Me.oTable), System.Windows.Forms.CurrencyManager)

                ' Called directly so oEmployee and the employee rows match the first employee
                ' before the user picks one.
                Me.oCurrencymanager_PositionChanged(eventSender, New EventArgs)

            End If
        Catch excep As Exception
            Call HandleError(excep.Message, 0, "Import.Load()")
            MsgBox(excep.Message)
            Exit Sub
        Finally
            ' Runs even when loading fails, so later company changes are handled.
            Me.bLoading = False
        End Try


    End Sub

    ''' <summary>
    ''' Copies the current employee row into oEmployee through oBinder, then shows that name as the
    ''' mapping on every row whose key starts with "Employee".
    ''' </summary>
    Private Sub oCurrencymanager_PositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles oCurrencyManager.PositionChanged

        Dim rowView As System.Data.DataRowView

        Try
            ' An empty employee table makes CurrencyManager.Current raise
            ' IndexOutOfRangeException. That is ignored, and oEmployee keeps its earlier values.
            rowView = CType(Me.oCurrencyManager.Current, System.Data.DataRowView)
            Me.oBinder.SetValues(Me.oEmployee, rowView.Row, False)
        Catch excep As System.IndexOutOfRangeException
            'ignore
        Catch excep As Exception
            Call HandleError(excep.Message, 0, "Import.PositionChanged()")
        End Try
        Try

            If Not Me.oEmployee Is Nothing Then

                Dim subitem As New ListViewItem.ListViewSubItem
                subitem.Text = Me.oEmployee.Name

                For Each curItem As ListViewItem In Me.lvfld.Items
                    ' SetupListing keys employee rows "Employee_<StoreIndex>". The subitem takes
                    ' that key, so the part after "_" still names the Value slot, and the
                    ' importers substitute oEmployee.Name because the field is flagged IsEmployee.
                    If Split(curItem.Name, "_")(0) = "Employee" Then
                        subitem.Name = curItem.Name
                        subitem.Tag = curItem.Tag
                        If Not curItem Is Nothing And Not curItem.SubItems.Count = 1 Then
                            curItem.SubItems.RemoveAt(1)
                        End If
                        curItem.SubItems.Add(subitem)
                    End If
                Next
            End If
        Catch excep As Exception
            Call HandleError(excep.Message, 0, "Import.PositionChanged()")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the two-column field list: a row keyed "Field_&lt;StoreIndex&gt;" for each in-use
    ''' field, then the Barcode and RegDate rows if their boxes are checked. It rebuilds only on
    ''' first load or when forced, and a rebuild loses all existing mappings.
    ''' </summary>
    Public Sub SetupListing(Optional ByRef bForceReload As Boolean = False)

        Try

            If Not bFieldsLoaded Or bForceReload Then
                lvfld.Columns.Clear()

                lvfld.Columns.Add("feltnavn", PMSG(My.Resources.STATIC_FIELDNAME)).Tag = "STRING"
                lvfld.Columns.Add("kolonnenr", PMSG(My.Resources.STATIC_FIELDCOL)).Tag = "STRING"
                ' The second column fills the rest of the list's width, less 5 pixels.
                lvfld.Columns(1).Width = (lvfld.Width - lvfld.Columns(0).Width - 5)
            End If

            If Not bFieldsLoaded Or bForceReload Then
                lvfld.Items.Clear()

                Dim i As Short
                ' Only fields with IsInUse get rows. The checkbox handlers compare the row count
                ' with fh.iInUseCount to tell whether extra rows are present.
                For i = 0 To fh.Fields.Count - 1
                    Dim curFp As Types.Field = fh.Fields(i)
                    If Not curFp Is Nothing Then
                        If curFp.IsInUse Then

                            ' The number in the key picks the Value slot on import: StoreIndex 3
                            ' becomes "Field_3" and fills Value3, while numbers outside 1 to 16
                            ' match no case and are not imported. A blank name shows a
                            ' placeholder, which does not affect the key.
                            li = lvfld.Items.Add("Field_" & curFp.StoreIndex, IIf(curFp.Name = "", "(" & PMSG(My.Resources.STATIC_EMPTY) & ")", curFp.Name), "")
                            ' Every row carries its field's index in fh.Fields. Connect copies it
                            ' to the mapping the importers read.
                            li.Tag = curFp.DisplayOrder - 1
                            ' Employee rows are renamed so oCurrencymanager_PositionChanged can
                            ' find them by prefix; the number after "_" is kept for the import.
                            If curFp.IsEmployee Then
                                li.Name = "Employee_" & curFp.StoreIndex
                            End If
                        End If
                    Else
                        ' A null entry is logged and skipped, so the rest of the list still
                        ' builds.
                        HandleError("Invalid field index: " & i, 0, "SetupListing")

                    End If
                Next i

                ' The extra rows go after all field rows, Barcode before RegDate, matching the
                ' keys the importers look for.
                If chkOwnBarCode.CheckState = CheckState.Checked Then
                    li = lvfld.Items.Add("Barcode", PMSG(My.Resources.STATIC_BARCODE), "")

                End If

                If chkRegDate.CheckState = CheckState.Checked Then
                    li = lvfld.Items.Add("RegDate", PMSG(My.Resources.STATIC_REGTIME), "")

                End If

                bFieldsLoaded = True

            End If
        Catch excep As Exception

            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:SetupListing()") & System.Environment.NewLine & excep.Message)
            Call HandleError(excep.Message, 0, "frmImport:SetupListing()")
        End Try


    End Sub

    ''' <summary>
    ''' Turns the first line of colOptions into lvxl rows, one per part after splitting on the
    ''' separator box. With ";" the line "Name;Email;Phone" gives rows 0, 1 and 2, the positions
    ''' Connect stores. Collection is 1-based, so Item(1) is the header; an empty collection raises
    ''' there and the catch reports it.
    ''' </summary>
    Sub SetupXLListing(ByRef colOptions As Collection)

        Dim sReadString As String
        Dim sOut() As String

        Dim sOutput As String

        Try

            If Not bxlFieldsLoaded Then

                lvxl.Columns.Clear()

                lvxl.Columns.Add("feltnavn", PMSG(My.Resources.STATIC_FIELDNAME)).Tag = "STRING"

                lvxl.Items.Clear()
                sReadString = colOptions.Item(1)
                ' Trim strips spaces from the ends of the whole line only; spaces inside each part
                ' stay in the row text.
                sOut = Split(Trim(sReadString), Me.txtFieldSep.Text)

                For Each sOutput In sOut
                    li = lvxl.Items.Add(IIf(sOutput = "", "(" & PMSG(My.Resources.STATIC_EMPTY) & ")", sOutput))
                Next sOutput

                bxlFieldsLoaded = True

            End If
        Catch excep As Exception

            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:SetupXLListing()") & System.Environment.NewLine & excep.Message)
            Call HandleError(excep.Message, 0, "frmImport:SetupXLListing()")
        End Try

    End Sub

    ''' <summary>
    ''' Reads a text file with VB file numbers and keeps its non-blank lines in order, the first
    ''' kept line being the header. An empty path shows a message, sets bAbort2 and returns an empty
    ''' collection. A read error is logged, the file number is closed and the exception is rethrown
    ''' to the caller.
    ''' </summary>
    Public Function GetListFromFile(Optional ByRef sFile As String = "") As Collection
        Dim FP As Integer
        Dim sReadString As String
        Dim cRecords As Collection
        Dim colOptions As New Collection

        Try

            cRecords = New Collection

            ' The file number is taken before the path check, so the catch has a number to close.
            FP = FreeFile()

            If sFile = "" Then
                MsgBox("Du må velge fil du vil hente data fra!")
                bAbort2 = True
                Return cRecords
            End If

            FileOpen(FP, sFile, OpenMode.Input)

            Do Until EOF(FP)
                sReadString = LineInput(FP)
                ' Blank lines are dropped, so they neither become the header nor count toward
                ' Importer's progress steps.
                If Trim(sReadString) <> "" Then
                    colOptions.Add(sReadString)
                End If
            Loop

            FileClose(FP)
            bAbort2 = False
            cRecords = colOptions

        Catch excep As Exception
            HandleError(excep.Message, 0, "frmImport:GetOptionsFromFile()")
            FileClose(FP)
            Throw
        End Try

        GetListFromFile = cRecords

    End Function

    ''' <summary>
    ''' Builds a one-line collection from an .xlsx file by joining the captions of ReadFromExcel's
    ''' columns with the separator box, so SetupXLListing can split it like a text header. An empty
    ''' path behaves as in GetListFromFile; errors are logged and rethrown.
    ''' </summary>
    Function GetListFromXLFile(Optional ByRef sFile As String = "") As Collection
        Dim sReadString As String
        Dim cRecords As Collection
        Dim colOptions As New Collection


        Try

            cRecords = New Collection


            If sFile = "" Then
                MsgBox("Du må velge fil du vil hente data fra!")
                bAbort2 = True
                Return cRecords
            End If

            Dim dv As DataTable = ReadFromExcel(sFile)

            Dim iFields As Integer

            iFields = dv.Columns.Count

            Dim sb As New System.Text.StringBuilder

            Dim i As Integer
            For i = 0 To iFields - 1
                sReadString = dv.Columns(i).Caption
                ' Blank captions are kept as empty entries, so each position matches the DataTable
                ' column index ImporterXL reads. Example with ";": "Name", "", "Email" gives
                ' "Name;;Email".
                If i = iFields - 1 Then
                    sb.Append(sReadString)
                Else
                    sb.Append(sReadString & txtFieldSep.Text)
                End If
            Next

            colOptions.Add(sb.ToString)
            bAbort2 = False

            cRecords = colOptions
        Catch excep As Exception
            HandleError(excep.Message, 0, "frmImport:GetOptionsFromXLFile()")
            Throw
        End Try

        GetListFromXLFile = cRecords

    End Function

    ''' <summary>
    ''' Imports every row of the sheet's default view. Each row becomes a new Entry for the selected
    ''' company, employee and group, its values read by the column index stored in the mappings, and
    ''' is then saved. It stops early, with bAbort set, if the user declines generated barcodes for
    ''' an unmapped Barcode row.
    ''' </summary>
    Private Sub ImporterXL()
        Dim i As Integer
        Dim arrField() As String
        Dim oEntry As Types.Entry
        Dim subitem() As String = Nothing
        Dim iOnRow As Integer = 0


        Try

            ' A missing file is reported, and nothing is imported.
            If System.IO.File.Exists(txtFilePath.Text) Then

                Dim rdvRows As System.Data.DataView = ReadFromExcel(txtFilePath.Text).DefaultView

                For Each rowView As System.Data.DataRowView In rdvRows


                    ' Progress is set before the row is handled: 4 rows give 0, 25, 50 and 75. The
                    ' refresh calls repaint the bar, since the loop holds the UI thread.
                    i = CInt(iOnRow * (100 / rdvRows.Count))
                    Me.pbImport.Value = i
                    pbImport.Refresh()
                    Me.Refresh()
                    iOnRow = iOnRow + 1

                    ' A fresh Entry for each row, so no value carries over from the previous row.
                    oEntry = New Types.Entry
                    ' New entries start with VisitStatus 0, no in or out time, and the current
                    ' time as registration time unless a RegDate mapping replaces it below.
                    oEntry.VisitStatus = 0
                    oEntry.RegDate = Now
                    oEntry.InDate = Nothing
                    oEntry.OutDate = Nothing

                    ' Each entry gets a new GUID string as its Id.
                    oEntry.Id = Guid.NewGuid.ToString
                    oEntry.VisitCompany = cboCompany.SelectedItem
                    oEntry.VisitEmployee = Me.oEmployee
                    oEntry.EmployeeId = Me.oEmployee.Id
                    oEntry.GroupId = cboGroup.SelectedItem

                    ' With own barcodes off, each entry gets a generated barcode. Otherwise the
                    ' loop below finds the Barcode and RegDate rows by key and reads their mapped
                    ' columns.
                    If chkOwnBarCode.CheckState <> CheckState.Checked Then
                        oEntry.Barcode = Types.Barcodes.CreateBarcode
                    Else
                        For Each li In lvfld.Items
                            Select Case li.Name
                                Case "Barcode"
                                    If li.SubItems.Count > 1 Then
                                        subitem = Split(li.SubItems(1).Name, "_")
                                        oEntry.Barcode = rowView.Item(CInt(subitem(1)))
                                    Else
                                        ' For an unmapped Barcode row, answering Yes unchecks the
                                        ' box, so this row and later rows get generated barcodes.
                                        ' Declining sets bAbort and ends the import; rows saved
                                        ' before stay saved.
                                        If MsgBox("Vil du at programmet skal generere strekkoder for deg?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                            chkOwnBarCode.CheckState = CheckState.Unchecked
                                            oEntry.Barcode = Types.Barcodes.CreateBarcode
                                        Else
                                            bAbort = True
                                            Exit Sub
                                        End If
                                    End If
                                Case "RegDate"
                                    If li.SubItems.Count > 1 Then
                                        subitem = Split(li.SubItems(1).Name, "_")
                                        ' Double quotes are stripped before CDate. A value CDate
                                        ' cannot parse raises, and the outer catch ends the
                                        ' import.
                                        oEntry.RegDate = CDate(Replace(rowView.Item(CInt(subitem(1))), """", ""))
                                    Else
                                        oEntry.RegDate = Now
                                    End If
                            End Select
                        Next

                    End If
                    ' Every other mapped row fills Value<n>: n comes from the row key, and the
                    ' column from the subitem key. Row "Field_2" mapped to "Col_4" puts column 4
                    ' of this row into Value2. Fields flagged IsEmployee, found through the
                    ' subitem Tag, take oEmployee.Name instead.
                    For Each li In lvfld.Items
                        If Not (li.Name = "Barcode" Or li.Name = "RegDate") Then
                            If li.SubItems.Count > 1 Then
                                arrField = Split(li.Name, "_")
                                subitem = Split(li.SubItems(1).Name, "_")
                                Select Case CShort(arrField(1))
                                    Case 1
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value1 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value1 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 2
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value2 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value2 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 3
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value3 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value3 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 4
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value4 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value4 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 5
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value5 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value5 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 6
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value6 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value6 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 7
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value7 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value7 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 8
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value8 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value8 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 9
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value9 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value9 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 10
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value10 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value10 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 11
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value11 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value11 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 12
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value12 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value12 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 13
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value13 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value13 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 14
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value14 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value14 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 15
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value15 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value15 = rowView.Item(CInt(subitem(1)))
                                        End If
                                    Case 16
                                        If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                            oEntry.Value16 = Me.oEmployee.Name
                                        Else
                                            oEntry.Value16 = rowView.Item(CInt(subitem(1)))
                                        End If
                                End Select
                            End If
                        End If
                    Next
                    ' If ValidateKey raises on the licence key, it is called again through the
                    ' License type.
                    lk = DataAccess.LicenseDAC.GetLicense
                    If Not lk Is Nothing Then
                        Try
                            lk.ValidateKey()
                        Catch
                            CType(lk, License).ValidateKey()
                        End Try
                    End If
                    ' Credentials are derived from the barcode, which is why the barcode is
                    ' settled above first. A failure here is logged, and the entry is still saved
                    ' without them.
                    If CType(lk, License).HasGuestNet Then
                        Dim hp As Proxy.Types.GuestNetHP
                        Try
                            hp = DataAccess.GuestNetDAC.LoadSettings
                            oEntry.Username = hp.CreateUsername(oEntry.Barcode)
                            oEntry.Password = hp.CreatePassword
                        Catch excep As Exception
                            Call HandleError(excep.Message, 0, "Import.Import()", 1)
                        End Try

                    End If

                    ' A failed save is reported together with VisitsDAC.LastError, and the loop
                    ' goes on with the next row.
                    If Not DataAccess.VisitsDAC.SaveEntry(oEntry) Then
                        MsgBox(PMSG(My.Resources.ERR_DB_INLIST_SAVEERROR) & System.Environment.NewLine & DataAccess.VisitsDAC.LastError)
                    End If

                Next rowView
            Else
                MsgBox("Filen " & txtFilePath.Text & " eksisterer ikke! Vennligst velg en eksisterende fil!")
            End If

        Catch excep As Exception
            ' Any other error ends the import; rows saved before it stay saved.
            Call HandleError(excep.Message, 0, "ImporterXL()", 1)
            MsgBox(excep.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Imports delimited text lines as entries; an .xlsx path is passed to ImporterXL instead and
    ''' colOption is not used. Each line after the header is split on the separator and mapped as in
    ''' ImporterXL, with the column index pointing into the split parts.
    ''' </summary>
    Public Sub Importer(ByVal colOption As Collection)
        Dim oEntry As Types.Entry
        Dim sOutput As String
        Dim fi As System.IO.FileInfo
        Dim i As Integer
        Dim iCount As Integer
        Dim arrOutFields() As String = Nothing
        Dim subitem() As String = Nothing
        Dim arrField() As String


        oEntry = New Types.Entry
        iCount = 1
        fi = New System.IO.FileInfo(Me.txtFilePath.Text)

        If fi.Extension = ".xlsx" Then
            ImporterXL()
        Else
            Try
                For Each sOutput In colOption

                    ' Skips the header line, and also any later line whose text equals it.
                    If Not sOutput = colOption.Item(1) Then

                        ' iCount starts at 1 and colOption includes the header: with 5 lines, the
                        ' four data lines show 20, 40, 60 and 80.
                        i = CInt(iCount * (100 / colOption.Count))
                        Me.pbImport.Value = i
                        pbImport.Refresh()
                        Me.Refresh()

                        iCount = iCount + 1

                        oEntry.VisitStatus = 0
                        oEntry.RegDate = Now
                        oEntry.InDate = Nothing
                        oEntry.OutDate = Nothing

                        oEntry.Id = Guid.NewGuid.ToString
                        oEntry.VisitCompany = cboCompany.SelectedItem
                        oEntry.VisitEmployee = Me.oEmployee
                        oEntry.EmployeeId = Me.oEmployee.Id
                        oEntry.GroupId = cboGroup.SelectedItem

                        ' Parts are numbered from 0, matching the lvxl positions built from the
                        ' header. A line with fewer parts than a mapped index raises and ends the
                        ' import.
                        arrOutFields = Split(sOutput, Me.txtFieldSep.Text)

                        If chkOwnBarCode.CheckState <> CheckState.Checked Then
                            oEntry.Barcode = Types.Barcodes.CreateBarcode
                        Else
                            For Each li In lvfld.Items
                                Select Case li.Name
                                    Case "Barcode"
                                        If li.SubItems.Count > 1 Then
                                            subitem = Split(li.SubItems(1).Name, "_")
                                            ' subitem(1) is the text after "Col_", converted to
                                            ' the part index.
                                            oEntry.Barcode = arrOutFields(subitem(1))
                                        Else
                                            If MsgBox("Vil du at programmet skal generere strekkoder for deg?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                                chkOwnBarCode.CheckState = CheckState.Unchecked
                                                oEntry.Barcode = Types.Barcodes.CreateBarcode
                                            Else
                                                ' Leaves without clearing bAbort, so cmdOk_Click
                                                ' keeps the form open; lines before this one are
                                                ' already saved.
                                                bAbort = True
                                                Exit Sub
                                            End If
                                        End If
                                    Case "RegDate"
                                        If li.SubItems.Count > 1 Then
                                            subitem = Split(li.SubItems(1).Name, "_")
                                            oEntry.RegDate = CDate(Replace(arrOutFields(subitem(1)), """", ""))
                                        Else
                                            oEntry.RegDate = Now
                                        End If
                                End Select
                            Next

                        End If
                        For Each li In lvfld.Items
                            If Not (li.Name = "Barcode" Or li.Name = "RegDate") Then
                                If li.SubItems.Count > 1 Then
                                    arrField = Split(li.Name, "_")
                                    subitem = Split(li.SubItems(1).Name, "_")
                                    Select Case CShort(arrField(1))
                                        Case 1
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value1 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value1 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 2
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value2 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value2 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 3
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value3 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value3 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 4
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value4 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value4 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 5
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value5 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value5 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 6
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value6 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value6 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 7
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value7 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value7 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 8
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value8 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value8 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 9
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value9 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value9 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 10
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value10 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value10 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 11
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value11 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value11 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 12
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value12 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value12 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 13
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value13 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value13 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 14
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value14 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value14 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 15
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value15 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value15 = arrOutFields(CInt(subitem(1)))
                                            End If
                                        Case 16
                                            If fh.Fields(CInt(li.SubItems(1).Tag)).IsEmployee Then
                                                oEntry.Value16 = Me.oEmployee.Name
                                            Else
                                                oEntry.Value16 = arrOutFields(CInt(subitem(1)))
                                            End If
                                    End Select
                                End If
                            End If
                        Next
                        lk = DataAccess.LicenseDAC.GetLicense
                        If Not lk Is Nothing Then
                            Try
                                lk.ValidateKey()
                            Catch
                                CType(lk, License).ValidateKey()
                            End Try
                        End If

                        If CType(lk, License).HasGuestNet Then
                            Dim hp As Proxy.Types.GuestNetHP
                            Try
                                hp = DataAccess.GuestNetDAC.LoadSettings
                                oEntry.Username = hp.CreateUsername(oEntry.Barcode)
                                oEntry.Password = hp.CreatePassword
                            Catch excep As Exception
                                Call HandleError(excep.Message, 0, "Import.Import()", 1)
                            End Try

                        End If

                        If Not DataAccess.VisitsDAC.SaveEntry(oEntry) Then
                            MsgBox(PMSG(My.Resources.ERR_DB_INLIST_SAVEERROR) & System.Environment.NewLine & DataAccess.VisitsDAC.LastError)
                        End If
                    End If
                Next
                ' Reached only after every line was processed, so a completed import lets
                ' cmdOk_Click close the form.
                bAbort = False
            Catch excep As Exception
                ' An error ends the import without clearing bAbort; lines saved before it remain.
                Call HandleError(excep.Message, 0, "Import()", 1)
                MsgBox(excep.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' When a path is set, rebuilds the header list using the new separator. Only lvxl is rebuilt;
    ''' lvfld is not touched.
    ''' </summary>
    Private Sub txtFeltSep_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFieldSep.TextChanged
        Dim colOptions As New Collection

        Try
            If Trim(Me.txtFilePath.Text) <> "" Then
                ' Cleared first because SetupXLListing only rebuilds while the flag is False. An
                ' .xlsx file is read as a sheet, as when it is chosen; any other file as text.
                bxlFieldsLoaded = False
                colOptions = If(New System.IO.FileInfo(txtFilePath.Text).Extension = ".xlsx", GetListFromXLFile(txtFilePath.Text), GetListFromFile(txtFilePath.Text))

                Call SetupXLListing(colOptions)

                bxlFieldsLoaded = True
            End If
        Catch excep As Exception
            Call HandleError(excep.Message, 0, "frmImport:txtFeltSep_TextChanged()")
        End Try

    End Sub

    ''' <summary>
    ''' Reads the header of the newly chosen file and rebuilds lvxl. The flag is cleared first so
    ''' SetupXLListing rebuilds. .xlsx files are read as sheets and all other extensions as text
    ''' lines.
    ''' </summary>
    Private Sub txtFilePath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFilePath.TextChanged
        bxlFieldsLoaded = False
        Dim colOptions As New Collection
        Dim fi As New System.IO.FileInfo(txtFilePath.Text)
        If Not bxlFieldsLoaded Then

            Select Case fi.Extension
                Case ".csv"
                    colOptions = GetListFromFile(txtFilePath.Text)
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True
                Case ".xlsx"
                    colOptions = GetListFromXLFile(txtFilePath.Text)
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True
                Case Else
                    colOptions = GetListFromFile(txtFilePath.Text)
                    Call SetupXLListing(colOptions)
                    bxlFieldsLoaded = True

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Loads the employees of the newly selected company, rebinds cboEmployee, then refreshes
    ''' oEmployee and the employee rows. Skipped while Load is binding the combos.
    ''' </summary>
    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged
        If Not Me.bLoading Then
            Try

                Me.oTable = DataAccess.EmployeeDAC.GetData(Me.cboCompany.SelectedValue).Tables(0)

                If cboCompany.SelectedIndex <> -1 Then
                    ' Clearing DataSource first detaches the previous company's table before the
                    ' new one is bound.
                    Me.cboEmployee.DataSource = Nothing
                    Me.cboEmployee.DataSource = Me.oTable
                    Me.cboEmployee.DisplayMember = "Name"
                    Me.cboEmployee.ValueMember = "Id"
                    ' Assigning the WithEvents field moves the PositionChanged handler to the new
                    ' table's manager.
                    Me.oCurrencyManager = CType(MyBase.BindingContext.Item(Me.oTable), System.Windows.Forms.CurrencyManager)

                    Me.oCurrencymanager_PositionChanged(sender, New EventArgs)

                End If
            Catch excep As Exception
                Call HandleError(excep.Message, 0, "frmImport.Company_SelectedIndexChanged()", 1)
            End Try
        End If

    End Sub
End Class
