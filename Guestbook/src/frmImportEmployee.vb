' Imports employees into a chosen company from a delimited text file or an .xlsx workbook, letting
' the user map file columns to employee fields. The left list lvfld holds one item per employee
' field, keyed by Name, and the right list lvxl holds the file's header columns. Connecting adds a
' subitem named "Col_<column index>" to a field item. Choosing a path or changing the separator
' reads the header through GetListFromFile or GetListFromXLFile and rebuilds lvxl with
' SetupXLListing. OK re-reads the file and runs Importer, which passes .xlsx files to ImporterXL
' and otherwise splits each line and saves one Employee per row, while bAbort and bAbort2 report
' refusal or failure back to cmdOk_Click.
Imports GuestBook.Types
Imports GuestBook.DataAccess
Imports System.IO
Imports System.Text

Friend Class frmImportEmployee
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Set by SetupListing once lvfld holds the field items; while True, SetupListing leaves the list
  ''' alone unless forced.
  ''' </summary>
  Public bFieldsLoaded As Boolean
  ''' <summary>
  ''' True once lvxl reflects the current file's header; SetupXLListing does nothing while it is
  ''' True, so the text-change handlers clear it before reloading.
  ''' </summary>
  Public bxlFieldsLoaded As Boolean
  ''' <summary>
  ''' Checked in frmImport_Load together with bFieldsLoaded to decide whether the field list is
  ''' rebuilt.
  ''' </summary>
  Public bFieldAddedOrChanged As Boolean
  ''' <summary>
  ''' Set by Importer or ImporterXL when the user declines barcode generation, or by Importer when
  ''' the import throws; while True, cmdOk_Click keeps the form open.
  ''' </summary>
  Public bAbort As Boolean
  ''' <summary>
  ''' Set by GetListFromFile and GetListFromXLFile: True when no path was given or reading failed,
  ''' False after a successful read; cmdOk_Click skips the import while it is True.
  ''' </summary>
  Public bAbort2 As Boolean


  ''' <summary>
  ''' Holds the item last added by the list builders, and serves as the For Each variable in
  ''' Importer and ImporterXL.
  ''' </summary>
  Private li As ListViewItem
  ''' <summary>
  ''' Checking appends a Barcode field to lvfld and focuses it so it can be connected at once.
  ''' Unchecking removes the last item, but only when lvfld holds more items than fh.iInUseCount;
  ''' this relies on Barcode being the last item.
  ''' </summary>
  Private Sub chkOwnBarCode_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOwnBarCode.CheckStateChanged
    If chkOwnBarCode.CheckState = CheckState.Checked Then
      li = lvfld.Items.Add("Barcode", PMSG(My.Resources.STATIC_BARCODE, ""), "")
      lvfld.FocusedItem = lvfld.Items(lvfld.Items.Count - 1)
      lvfld.Focus()
    Else
      If lvfld.Items.Count > fh.iInUseCount Then
        lvfld.Items.RemoveAt(lvfld.Items.Count - 1)
      End If
    End If
  End Sub
  Private Sub btnAvbryt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
    Hide()
  End Sub
  Private Sub btnFindPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnFindPath.Click
    BrowseForCVS()
  End Sub
  ''' <summary>
  ''' Errors are shown to the user and logged, then swallowed.
  ''' </summary>
  Private Sub BrowseForCVS()
    Try

      cdsOpen.Title = PMSG(My.Resources.STATIC_BROWSEFOR_EXCELIMPORT, "")
      cdsOpen.Filter = PMSG(My.Resources.STATIC_BROWSEFOR_EXCELIMPORT_EXT, "")
      ' STRUKTUREN 'CondionString|Fliename'
      If cdsOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        ' Setting the text fires txtFilePath_TextChanged, which reads the header and fills lvxl;
        ' the text box is disabled in frmImport_Load, so this dialog is how the path gets set.
        txtFilePath.Text = cdsOpen.FileName
      End If
    Catch ex As Exception
      MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:cmdFindPath_Click()") & Environment.NewLine & ex.Message)
      HandleError(ex.Message, 0, "frmImport:cmdFindPath_Click())", 0, False)
    End Try
  End Sub
  ''' <summary>
  ''' A field item with only one subitem has no mapping, so nothing is removed; otherwise subitem 1,
  ''' the mapping, is dropped.
  ''' </summary>
  Private Sub cmdKobleFra_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDisconnect.Click
    If lvfld.FocusedItem IsNot Nothing AndAlso lvfld.FocusedItem.SubItems.Count <> 1 Then
      lvfld.FocusedItem.SubItems.RemoveAt(1)
      lvfld.Refresh()
    End If
  End Sub
  ''' <summary>
  ''' SetupListing(True) rebuilds lvfld, which drops every mapping and re-adds Barcode only if
  ''' chkOwnBarCode is checked.
  ''' </summary>
  Private Sub cmdKobleFraAlle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDisconnectAll.Click
    SetupListing(True)
  End Sub
  ''' <summary>
  ''' Maps each field to the column whose header equals the field's displayed label, ignoring case.
  ''' For a field labelled "Name" and headers "ID;NAME;Phone", NAME at index 1 gives the subitem
  ''' "Col_1". Any existing mapping is removed first, so when several headers match, the last one in
  ''' lvxl wins. The match uses the localized item Text, not the field key.
  ''' </summary>
  Private Sub btnConnectByName_Click(sender As System.Object, e As System.EventArgs) Handles btnConnectByName.Click
    Dim listLeft As ListViewItem
    Dim ListRight As ListViewItem
    Dim newsubitemright As ListViewItem.ListViewSubItem
    For Each listLeft In lvfld.Items
      For Each ListRight In lvxl.Items
        If listLeft.Text.ToUpper = ListRight.Text.ToUpper Then

          If listLeft IsNot Nothing And listLeft.SubItems.Count <> 1 Then
            listLeft.SubItems.RemoveAt(1)
          End If

          newsubitemright = New ListViewItem.ListViewSubItem
          newsubitemright.Text = ListRight.Text
          newsubitemright.Name = "Col_" & ListRight.Index
          listLeft.SubItems.Add(newsubitemright)

        End If
      Next
    Next
  End Sub
  ''' <summary>
  ''' Needs a focused item in both lists. Any mapping of the focused field is replaced by a subitem
  ''' that shows the header text and carries "Col_&lt;index&gt;" as its Name, which the importers
  ''' split to find the column.
  ''' </summary>
  Private Sub cmdKobleTil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnConnect.Click
    Dim item As ListViewItem.ListViewSubItem
    If lvfld.FocusedItem IsNot Nothing And lvxl.FocusedItem IsNot Nothing Then 'focus must be on something
      If lvfld.FocusedItem IsNot Nothing And lvfld.FocusedItem.SubItems.Count <> 1 Then
        lvfld.FocusedItem.SubItems.RemoveAt(1)
      End If

      item = New ListViewItem.ListViewSubItem
      item.Text = lvxl.FocusedItem.Text
      item.Name = "Col_" & CStr(lvxl.FocusedItem.Index)
      lvfld.FocusedItem.SubItems.Add(item)

    End If
  End Sub
  ''' <summary>
  ''' Requires a selected company, then re-reads the chosen file by its extension and imports it.
  ''' </summary>
  Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOk.Click
    Dim colOptions As New Collection
    Dim file As FileInfo
    Dim FileExt As String
    If cboCompany.SelectedItem IsNot Nothing Then
      ' No file chosen: GetListFromFile asks for one and sets bAbort2, so the form stays open.
      If txtFilePath.Text = "" Then
        GetListFromFile(txtFilePath.Text)
        Exit Sub
      End If
      Me.Cursor = Cursors.WaitCursor
      pbImport.Visible = True
      If txtFilePath.Text <> "" Then
        file = New FileInfo(txtFilePath.Text)
        FileExt = file.Extension
        ' ".csv" and every other extension except ".xlsx" are read as delimited text lines.
        If FileExt = ".csv" Then
          colOptions = GetListFromFile(txtFilePath.Text)
          ' SetupXLListing returns without change while bxlFieldsLoaded is True, so the column
          ' list and the mappings built on it are kept; only colOptions is refreshed for Importer.
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        ElseIf FileExt = ".xlsx" Then
          colOptions = GetListFromXLFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        Else
          colOptions = GetListFromFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        End If
      End If
      ' bAbort2 is True when reading failed, in which case colOptions may be Nothing.
      If bAbort2 = False Then
        Importer(colOptions)
      End If
      Me.Cursor = Cursors.Default
      pbImport.Visible = False
      ' The form stays open when the user declined barcode generation (bAbort) or no file was
      ' chosen or read (bAbort2), so the setup can be corrected.
      If bAbort = False And bAbort2 = False Then
        ' OK is set only here (btnOk sets no DialogResult): the employee screen reloads after an import.
        Me.DialogResult = DialogResult.OK
        Me.Close()
      End If
    Else
      MsgBox(PMSG(My.Resources.ERR_IMPORT_SELECTCOMPANY, ""))
    End If
  End Sub
Private Sub frmImport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Dim colOptions As New Collection
    Dim file As FileInfo
    ' The path can only be set through the browse dialog.
    txtFilePath.Enabled = False
    bFieldsLoaded = False
    bxlFieldsLoaded = False
    bFieldAddedOrChanged = False

    'Oppdater Excel kolonner
    If fh.iInUseCount <> lvfld.Items.Count Then
      bFieldsLoaded = False
    End If
    If lvxl.Items.Count = 0 Then
      bxlFieldsLoaded = False
    End If

    ' Because the flags were cleared just above, this always rebuilds the field list, dropping
    ' earlier mappings.
    If bFieldsLoaded = False Or bFieldAddedOrChanged = True Then
      SetupListing(True)
    End If

    colOptions = New Collection

    ' Columns are loaded here only when txtFilePath already holds a path when the form loads.
    If bxlFieldsLoaded = False Then
      If txtFilePath.Text <> "" Then
        file = New FileInfo(txtFilePath.Text)
        Select Case file.Extension
          Case ".csv"
            colOptions = GetListFromFile(txtFilePath.Text)
            SetupXLListing(colOptions)
            bxlFieldsLoaded = True
          Case ".xlsx"
            colOptions = GetListFromXLFile(txtFilePath.Text)
            SetupXLListing(colOptions)
            bxlFieldsLoaded = True
          Case Else
            colOptions = GetListFromFile(txtFilePath.Text)
            SetupXLListing(colOptions)
            bxlFieldsLoaded = True
        End Select
      End If
    End If

    'Load Comapnies
    cboCompany.DataSource = LocationDAC.Location(My.Settings.Location).Companies
  End Sub
  ''' <summary>
  ''' Builds the two-column field list. Each item's Name is the key the importers switch on, and its
  ''' Text is the localized label shown to the user and matched by ConnectByName. Runs only when the
  ''' list is not yet loaded or a reload is forced; a forced run clears every item and so every
  ''' mapping.
  ''' </summary>
  Public Sub SetupListing(Optional ByRef bForceReload As Boolean = False)
    Try
      If bFieldsLoaded = False Or bForceReload = True Then
        lvfld.Columns.Clear()
        With lvfld.Columns.Add("feltnavn", PMSG(My.Resources.STATIC_FIELDNAME, ""))
          .Tag = "STRING"
        End With
        With lvfld.Columns.Add("kolonnenr", PMSG(My.Resources.STATIC_FIELDCOL, ""))
          .Tag = "STRING"
        End With
        ' Column 1 takes the remaining width, less 5 pixels.
        lvfld.Columns(1).Width = lvfld.Width - lvfld.Columns(0).Width - 5
      End If

      If bFieldsLoaded = False Or bForceReload = True Then
        lvfld.Items.Clear()
        li = lvfld.Items.Add("Userid", PMSG(My.Resources.STATIC_USERNAME, ""), "")
        li = lvfld.Items.Add("EmployeeNo", PMSG(My.Resources.STATIC_EMPLOYEENO, ""), "")
        li = lvfld.Items.Add("Name", PMSG(My.Resources.STATIC_NAME, ""), "")
        li = lvfld.Items.Add("Title", PMSG(My.Resources.STATIC_TITLE, ""), "")
        li = lvfld.Items.Add("Phone", PMSG(My.Resources.STATIC_PHONE, ""), "")
        li = lvfld.Items.Add("HomePhone", PMSG(My.Resources.STATIC_HOMEPHONE, ""), "")
        li = lvfld.Items.Add("Mobile", PMSG(My.Resources.STATIC_MOBILE, ""), "")
        li = lvfld.Items.Add("Mail", PMSG(My.Resources.STATIC_EMAIL, ""), "")
        li = lvfld.Items.Add("Web", PMSG(My.Resources.STATIC_WEB, ""), "")
        ' Barcode is added last, which chkOwnBarCode_CheckStateChanged relies on when it removes
        ' the last item.
        If chkOwnBarCode.Checked Then
          li = lvfld.Items.Add("Barcode", PMSG(My.Resources.STATIC_BARCODE, ""), "")
        End If
        bFieldsLoaded = True
      End If
    Catch ex As Exception
      MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:SetupListing()") & Environment.NewLine & ex.Message)
      HandleError(ex.Message, 0, "frmImport:SetupListing()", 0, False)
    End Try

  End Sub
  ''' <summary>
  ''' Fills lvxl with one item per header column, in file order, so an item's Index is the column
  ''' index stored in "Col_n" mappings. Does nothing when already loaded or when colOptions is
  ''' Nothing, as after a failed read.
  ''' </summary>
  Public Sub SetupXLListing(ByRef colOptions As Collection)

    If bxlFieldsLoaded = False AndAlso colOptions IsNot Nothing Then

      lvxl.Columns.Clear()
      lvxl.Columns.Add("feltnavn", PMSG(My.Resources.STATIC_FIELDNAME, "")).Tag = "STRING"

      lvxl.Items.Clear()


      Dim strExcelLine As String
      Dim strExcelColValues() As String
      Dim strExcelColValue As String

      ' Collection is 1-based, so Item(1) is the first non-blank line, taken as the header. An
      ' empty collection throws here.
      strExcelLine = colOptions.Item(1)

      ' With separator ";" the header "Id;;Name" gives three items: "Id", the empty label in
      ' parentheses, and "Name". With an empty separator box, Split returns the whole line as one
      ' column.
      strExcelColValues = Split(Trim(strExcelLine), txtFieldSep.Text)

      'Add the values of each column to the list box.
      For Each strExcelColValue In strExcelColValues
        li = lvxl.Items.Add(IIf(strExcelColValue = "", "(" & PMSG(My.Resources.STATIC_EMPTY, "") & ")", strExcelColValue))
      Next
      bxlFieldsLoaded = True
    End If

  End Sub
  ''' <summary>
  ''' Reads a text file into a Collection of its lines, skipping lines that are empty or only
  ''' spaces, and records the outcome in bAbort2.
  ''' </summary>
  Public Function GetListFromFile(Optional ByRef sFile As String = "") As Collection
    Dim colOptions As New Collection
    Dim iFile As Integer
    Dim strValueLine As String
    Try

      ' Assigning the function name means the Exit Function below returns this empty Collection
      ' rather than Nothing.
      GetListFromFile = New Collection

      ' FreeFile gives an unused file number for the FileOpen and LineInput calls.
      iFile = FreeFile()
      If sFile = "" Then
        MsgBox("Du må velge fil du vil hente data fra!")
        bAbort2 = True
        Exit Function
      End If
      FileOpen(iFile, sFile, OpenMode.Input)

      Do While Not EOF(iFile)
        'Read the line from the file
        strValueLine = LineInput(iFile)
        If Trim(strValueLine) <> "" Then
          colOptions.Add(strValueLine)
        End If
      Loop

      FileClose(iFile)
      bAbort2 = False

      Return colOptions

    Catch ex As Exception
      ' The error is logged but not shown, and Nothing is returned; SetupXLListing ignores that,
      ' and cmdOk_Click skips the import through bAbort2.
      HandleError(ex.Message, 0, "frmImport:GetOptionsFromFile()", 0, False)
      bAbort2 = True
      FileClose(iFile)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Turns the workbook's column captions into one header line joined by txtFieldSep.Text, so
  ''' SetupXLListing can split it back with the same separator. The returned Collection holds only
  ''' that line, because data rows are read later by ImporterXL.
  ''' </summary>
  Public Function GetListFromXLFile(Optional ByRef sFile As String = "") As Collection
    Dim colOptions As New Collection
    Dim caption As String
    Dim i As Integer
    Try

      GetListFromXLFile = New Collection

      If sFile = "" Then
        MsgBox("Du må velge fil du vil hente data fra!")
        bAbort2 = True
        Exit Function
      End If
      Dim dtReadTable As DataTable = ReadFromExcel(sFile)
      Dim iColCount As Integer = dtReadTable.Columns.Count
      Dim sbString As New StringBuilder
      For i = 0 To iColCount - 1
        caption = dtReadTable.Columns(i).Caption
        ' Captions that are blank after trimming are left out of the header line.
        If Not Trim(caption) = "" Then
          If i = iColCount - 1 Then
            sbString.Append(caption)
          Else
            sbString.Append(caption & txtFieldSep.Text)
          End If
        End If
      Next
      colOptions.Add(sbString.ToString)
      bAbort2 = False
      Return colOptions

    Catch ex As Exception
      ' Unlike GetListFromFile, errors are logged and then rethrown to the caller.
      HandleError(ex.Message, 0, "frmImport:GetOptionsFromXLFile()", 0, False)
      Throw
    End Try
  End Function
  ''' <summary>
  ''' Imports every row of the table from ReadFromExcel, creating and saving a new Employee per row.
  ''' Each field is taken from the column index in its mapping. When the file no longer exists,
  ''' nothing is imported.
  ''' </summary>
  Sub ImporterXL()
    Dim sFragment() As String
    Dim cnt As Integer
    Dim sKoblet() As String
    Dim intpct As Integer

    sKoblet = Nothing


    cnt = 1

    If File.Exists(txtFilePath.Text) Then

      Dim xlData As DataView

      xlData = ReadFromExcel(txtFilePath.Text).DefaultView

      For Each drv As DataRowView In xlData
        ' Progress is the row number times 100 / row count; with 3 rows that gives 33, 67 and 100
        ' after conversion to Integer.
        intpct = (cnt) * (100 / xlData.Count)
        pbImport.Value = intpct
        pbImport.Refresh()
        Refresh()

        Dim e As New Employee

        If chkOwnBarCode.CheckState <> System.Windows.Forms.CheckState.Checked Then
          e.Barcode = Barcodes.CreateBarCodeID
        Else
          For Each li In lvfld.Items
            If li.Name = "Barcode" Then
              If li.SubItems.Count > 1 Then
                ' The mapping Name "Col_4" splits into "Col" and "4", so column 4 of the row holds
                ' the barcode. Only its first 8 characters, trimmed, are kept, so "AB1234567890"
                ' becomes "AB123456".
                sKoblet = Split(li.SubItems.Item(1).Name, "_")
                e.Barcode = Trim(Strings.Left(drv(CInt(sKoblet(1))), 8))
              Else
                ' Declining sets bAbort and stops, and rows already saved stay saved. The question
                ' sits inside the row loop, so after a Yes it is asked again for the next row.
                If MsgBox("Vil du at programmet skal generere strekkoder for deg?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                  e.Barcode = Barcodes.CreateBarCodeID
                Else
                  bAbort = True
                  Exit Sub
                End If
              End If
            End If
          Next
        End If
        ' Fields without a mapping have a single subitem and leave the Employee property unset.
        For Each li In lvfld.Items
          If li.Name <> "Barcode" Then
            If li.SubItems.Count > 1 Then
              sFragment = Split(li.Name, "_")
              sKoblet = Split(li.SubItems.Item(1).Name, "_")

              Select Case Strings.LCase(li.Name)
                Case "userid"
                  e.UserName = drv.Item(CInt(sKoblet(1)))
                Case "employeeno"
                  e.EmployeeNo = drv.Item(CInt(sKoblet(1)))
                Case "name"
                  e.Name = drv.Item(CInt(sKoblet(1)))
                Case "title"
                  e.Title = drv.Item(CInt(sKoblet(1)))
                Case "phone"
                  e.Phone = drv.Item(CInt(sKoblet(1)))
                Case "homephone"
                  e.HomePhone = drv.Item(CInt(sKoblet(1)))
                Case "mobile"
                  e.Mobile = drv.Item(CInt(sKoblet(1)))
                Case "mail"
                  e.MailAddress = drv.Item(CInt(sKoblet(1)))
                Case "web"
                  e.WebAddress = drv.Item(CInt(sKoblet(1)))
              End Select


            End If
          End If
        Next


        ' Each record gets the selected company, the current time, the fixed RegFunction and
        ' Status values shown, and a new GUID string as Id.
        e.CompanyId = CType(cboCompany.SelectedItem, Company).ID
        e.RegDate = Now
        e.RegFunction = 1
        e.Id = System.Guid.NewGuid.ToString
        e.Status = 2
        e.InDate = Nothing
        e.OutDate = Nothing
        Guestbook.DataAccess.EmployeeDAC.SaveFromAD(e)

        cnt = cnt + 1
      Next
    End If
  End Sub
  ''' <summary>
  ''' Imports delimited lines from colOption. .xlsx files are passed to ImporterXL, which reads the
  ''' workbook itself and ignores colOption.
  ''' </summary>
  Sub Importer(ByVal colOption As Collection)
    Dim Fil As New FileInfo(txtFilePath.Text)
    Dim sFragment() As String
    Dim sFieldFragment() As String
    Dim cnt As Short
    Dim sKoblet() As String
    Dim stringLine As String
    Dim bFirst As Boolean
    Dim intpct As Integer
    If Fil.Extension = ".xlsx" Then
      ImporterXL()
      Exit Sub
    End If
    Try
      sKoblet = Nothing
      Dim Employee As New Employee
      bFirst = False
      cnt = 1
      For Each stringLine In colOption
        ' Any line whose text equals the first (header) line is skipped unless chkFirstRowImport
        ' is checked.
        If stringLine <> colOption.Item(1) Or chkFirstRowImport.Checked = True Then
          ' With 5 lines and the header skipped, cnt runs from 1 to 4 and the bar shows 20, 40, 60
          ' and 80.
          intpct = (cnt) * (100 / colOption.Count)
          pbImport.Value = intpct
          cnt = cnt + 1
          sFragment = Split(stringLine, txtFieldSep.Text)
          If chkOwnBarCode.CheckState <> CheckState.Checked Then
            Employee.Barcode = Barcodes.CreateBarCodeID
          Else
            For Each li In lvfld.Items
              If li.Name = "Barcode" Then
                If li.SubItems.Count > 1 Then
                  sKoblet = Split(li.SubItems.Item(1).Name, "_")
                  Employee.Barcode = Trim(Strings.Left(sFragment(CInt(sKoblet(1))), 8))
                Else
                  If MsgBox("Vil du at programmet skal generere strekkoder for deg?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Employee.Barcode = Barcodes.CreateBarCodeID
                  Else
                    bAbort = True
                    Exit Sub
                  End If
                End If
              End If
            Next
          End If
          For Each li In lvfld.Items
            If li.Name <> "Barcode" Then
              If li.SubItems.Count > 1 Then
                sFieldFragment = Split(li.Name, "_")
                sKoblet = Split(li.SubItems.Item(1).Name, "_")
                Select Case Strings.LCase(li.Name)
                  Case "employeeno"
                    ' The index is the mapping's string, converted implicitly. A line with fewer
                    ' fields than that index throws, and the Catch reports the error and sets
                    ' bAbort, while earlier rows stay saved.
                    Employee.EmployeeNo = sFragment(sKoblet(1))
                  Case "userid"
                    Employee.UserName = sFragment(sKoblet(1))
                  Case "name"
                    Employee.Name = sFragment(sKoblet(1))
                  Case "title"
                    Employee.Title = sFragment(sKoblet(1))
                  Case "phone"
                    Employee.Phone = sFragment(sKoblet(1))
                  Case "homephone"
                    Employee.HomePhone = sFragment(sKoblet(1))
                  Case "mobile"
                    Employee.Mobile = sFragment(sKoblet(1))
                  Case "mail"
                    Employee.MailAddress = sFragment(sKoblet(1))
                  Case "web"
                    Employee.WebAddress = sFragment(sKoblet(1))
                End Select
              End If
            End If
          Next
          Employee.CompanyId = CType(cboCompany.SelectedItem, Company).ID
          Employee.RegDate = Now
          Employee.RegFunction = 1
          Employee.Id = System.Guid.NewGuid.ToString
          Employee.Status = 2
          Employee.InDate = Nothing
          Employee.OutDate = Nothing
          EmployeeDAC.SaveFromAD(Employee)
        End If
      Next
      bAbort = False
    Catch ex As Exception
      MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "frmImport:Importer()") & Environment.NewLine & ex.Message)
      HandleError(ex.Message, 0, "frmImport:Importer()", 0, False)
      bAbort = True
    End Try
  End Sub
  ''' <summary>
  ''' A new separator re-reads the header and rebuilds lvxl. Mappings already made in lvfld are
  ''' kept, so their Col_n indexes now point into the rebuilt column list.
  ''' </summary>
  Private Sub txtFeltSep_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFieldSep.TextChanged
    Dim colOptions As New Collection
    Dim file As FileInfo
    If Trim(txtFilePath.Text) <> "" Then
      ' Clearing the flag first lets SetupXLListing rebuild the list.
      bxlFieldsLoaded = False
      file = New FileInfo(txtFilePath.Text)
      Select Case file.Extension
        Case ".csv"
          colOptions = GetListFromFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        Case ".xlsx"
          colOptions = GetListFromXLFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        Case Else
          colOptions = GetListFromFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
      End Select
    End If
  End Sub
  ''' <summary>
  ''' Every non-blank path change reloads the column list; for .xlsx, an exception rethrown by
  ''' GetListFromXLFile is not caught here.
  ''' </summary>
  Private Sub txtFilePath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFilePath.TextChanged
    Dim colOptions As New Collection
    Dim file As FileInfo
    If Trim(txtFilePath.Text) <> "" Then
      bxlFieldsLoaded = False
      file = New FileInfo(txtFilePath.Text)
      Select Case file.Extension
        Case ".csv"
          colOptions = GetListFromFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        Case ".xlsx"
          colOptions = GetListFromXLFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
        Case Else
          colOptions = GetListFromFile(txtFilePath.Text)
          SetupXLListing(colOptions)
          bxlFieldsLoaded = True
      End Select
    End If
  End Sub
End Class
