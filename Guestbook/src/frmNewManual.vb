' Creates, copies or edits one visitor entry in a dialog. SetupFields rebuilds the input panel
' from the configured fields in fh.Fields and binds each drawn control to a numbered Value slot of
' the shared myEntry, which the handlers also write. bLoading is raised while SetupFields fills
' the controls, so change handlers do not write half-loaded values back. Constructors load the
' licence before SetupFields, and Form_Load then snapshots the dates and status that the status
' buttons restore. On a blank form, a recognition lookup on the first field can reload the panel
' from an earlier visit. OK validates, gives new visits a barcode and GuestNet credentials, and
' saves.
Option Explicit On
Imports System.IO
Imports LANBETEC.Guestbook.Utilities
Imports System.Data.SqlClient
Imports System.Globalization


Public Class frmNewManual

    Private WithEvents oCurrencyManager As System.Windows.Forms.CurrencyManager

    Private WithEvents oEntry As Types.Entry

    Private iNumTextBoxes As Integer
    Private iNumComboBoxes As Integer
    ''' <summary>
    ''' The single entry that all bound controls and handlers work on. SetupFields fills it, OK
    ''' saves it, and GetEntry hands it to the caller afterwards.
    ''' </summary>
    Private myEntry As Types.Entry
    Private bCancel As Boolean
    ''' <summary>
    ''' True for a new or copied visit and False for an edit. SetupFields sets it before it selects
    ''' a company. The company handler, the status buttons, static fields, the recognition lookup
    ''' and OK all branch on it.
    ''' </summary>
    Private bNew As Boolean
    ''' <summary>
    ''' While True, the change handlers leave myEntry alone. Filling controls in SetupFields, or
    ''' closing through Cancel, therefore does not write partial values back.
    ''' </summary>
    Private bLoading As Boolean
    ''' <summary>
    ''' Arms one recognition lookup in txt_LostFocus. The lookup clears it, and FormClosing sets it
    ''' again.
    ''' </summary>
    Private bNewEntry As Boolean = True
    ''' <summary>
    ''' These four hold a snapshot, taken in Form_Load, of the dates and status the form opened
    ''' with. optIn_Click and optOut_Click restore them when an edited visit is switched back to its
    ''' opening status. A later SetupFields call from the recognition lookup leaves the snapshot
    ''' unchanged.
    ''' </summary>
    Private sOrgRegDate As Date
    Private sOrgInDate As Date
    Private sOrgOutDate As Date
    Private sOrgState As String
    ''' <summary>
    ''' Search template that SetupFields fills from in-use fields marked as search fields. Each such
    ''' field overwrites Field, so the last one in fh.Fields order wins.
    ''' </summary>
    Private s As Types.Search
    Private sqlSearch As String
    ''' <summary>
    ''' Rows of the latest recognition lookup, handed to frmSelectVisit. The DateTimePicker named dt
    ''' inside SetupFields is a local and does not touch this field.
    ''' </summary>
    Private dt As DataTable
    Private oBinder As Data.Bind.DataSourceBinder
    ''' <summary>
    ''' GuestNet settings loaded at OK for a new visit and used to make its username and password.
    ''' </summary>
    Private guest As Proxy.Types.GuestNetHP

    ''' <summary>
    ''' Result of the latest validation pass in btnOk_Click; it starts True.
    ''' </summary>
    Private IsValid As Boolean = True
    ''' <summary>
    ''' Licence read through LicenseDAC. HasBarcode decides whether the barcode group is shown, and
    ''' HasGuestNet whether credential rows are drawn and credentials created.
    ''' </summary>
    Private lk As LicenceKey
    ''' <summary>
    ''' The barcode a new visit is shown with (the next one, not yet reserved). Still unchanged at
    ''' OK, it is replaced by a reserved one; a barcode typed or scanned instead is kept.
    ''' </summary>
    Private sTempBarcode As String

    ''' <summary>
    ''' Returns myEntry, so a caller can read the entry after ShowDialog returns.
    ''' </summary>
    Public ReadOnly Property GetEntry() As Types.Entry
        Get
            Return myEntry
        End Get
    End Property

    ''' <summary>
    ''' Opens a blank new visit: SetupFields, given no entry, creates one that is checked in now,
    ''' with a fresh Id and the next barcode.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If lk Is Nothing Then
            ' The licence is loaded before SetupFields because SetupFields reads lk.HasGuestNet.
            ' If lk is Nothing there, the exception is caught inside SetupFields, which then
            ' returns False.
            lk = New LicenceKey
            lk = Guestbook.DataAccess.LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    ' A failing ValidateKey is called once more. An exception from the second call
                    ' leaves the constructor.
                    lk.ValidateKey()
                Catch
                    lk.ValidateKey()
                End Try
            End If
        End If
        SetupFields()
        ' Cleared here as well, because SetupFields leaves bLoading raised when it fails part way.
        bLoading = False
        ' Empty table for the recognition lookup until a search fills it.
        dt = New DataTable
    End Sub

    ''' <summary>
    ''' Opens an existing entry. With bNew True, e becomes a new visit with a new Id, barcode and
    ''' RegDate. With bNew False, e is edited as it stands. The visit dates are not reset.
    ''' </summary>
    Public Sub New(ByVal e As Types.Entry, ByVal bNew As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = Guestbook.DataAccess.LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    lk.ValidateKey()
                End Try
            End If
        End If
        SetupFields(e, bNew, False)
        bLoading = False
        dt = New DataTable
    End Sub

    ''' <summary>
    ''' Same as the two-argument form, but with bDates True SetupFields resets the dates from the
    ''' entry's status. Pre-registered clears both dates, checked in sets InDate to now, and checked
    ''' out sets both to now.
    ''' </summary>
    Public Sub New(ByVal e As Types.Entry, ByVal bNew As Boolean, ByVal bDates As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = Guestbook.DataAccess.LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    lk.ValidateKey()
                End Try
            End If
        End If
        SetupFields(e, bNew, bDates)
        bLoading = False
        dt = New DataTable
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Raising bLoading first stops the first field's focus-loss handler from starting a
        ' recognition lookup while the form closes. No DialogResult is set here, so the caller
        ' does not get OK.
        bLoading = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The barcode must be final before GuestNet credentials are made, because the username is
    ''' built from it. Both must be on myEntry before SaveEntry stores the entry.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            'Go through controls in panel to validate if obligatory fields are filled in.
            For Each ctrl As Control In pnlControls.Controls
                ' Stops at the first control that fails. IsValid is set True after each passing
                ' control, so with an empty panel the loop does not run and IsValid keeps its
                ' previous value.
                If Not Text_Validate(ctrl, New System.EventArgs) Then
                    IsValid = False
                    Exit For
                End If
                IsValid = True
            Next
        Finally
        End Try

        'Saving only happens if the data provided is valid (No obligatory fields empty).
        If IsValid Then
            'Reset Barcode-textbox backcolor to white.
            txtBarcode.BackColor = Color.White

            'If new-mode is on, give this entry a barcode, create GuestNet username/password 
            If bNew Then
                'Adding GUID as Barcode
                If String.IsNullOrEmpty(myEntry.Barcode) OrElse myEntry.Barcode = sTempBarcode Then
                    ' This sits inside the bNew branch, so an edited visit keeps whatever barcode
                    ' it has, even an empty one.
                    myEntry.Barcode = Types.Barcodes.CreateBarcode
                End If

                'Adding CEN to GuestNet, if needed.
                If lk.HasGuestNet Then
                    ' A GuestNet failure is logged and shown but does not stop the save below. The
                    ' visit is still stored, with whatever credentials were set before the
                    ' failure.
                    Try
                        guest = DataAccess.GuestNetDAC.LoadSettings
                        'Make a Username and Password
                        myEntry.Username = guest.CreateUsername(myEntry.Barcode)
                        myEntry.Password = guest.CreatePassword
                        'If guest is checked In, add him immediately.
                        If myEntry.VisitStatus = 1 Then
                            ' Only a visit with status 1 (checked in) is added to GuestNet now.
                            ' Pre-registered and checked-out visits keep their new credentials
                            ' without being added.
                            GuestNetHelper.AddUser(guest, myEntry)
                        End If

                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Adding Guest User", 1, False)
                        MsgBox(ex.Message, , "Feil")
                    End Try
                End If

            End If

            'Try to save visit in database, if failure, report.
            If Not DataAccess.VisitsDAC.SaveEntry(myEntry) Then
                ' On failure the message adds VisitsDAC.LastError to the resource text. The form
                ' stays open with myEntry as it is, so OK can be pressed again.
                MsgBox(PMSG(My.Resources.ERR_DB_INLIST_SAVEERROR, "") & Environment.NewLine & DataAccess.VisitsDAC.LastError)
            Else
                'If a document to print is available, ask user if they want to print.
                modAppTools.WannaPrint(myEntry)
                'If visit is saved, close the form.
                ' OK is set only here (btnOk sets no DialogResult), so a visit not saved keeps the form open.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Else
            'Display message about obligatory fields not filled in.
            MsgBox(My.Resources.ERR_ENTRY_OBLIGATORY, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Checks the barcode in txtBarcode against stored visits, passing this visit's Id along with
    ''' it. A result of -1 means a database read error, and a result above 0 means a duplicate,
    ''' which paints the box red. Any other result restores white, and a successful OK also clears
    ''' the red mark.
    ''' </summary>
    Private Sub btntestBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntestBarcode.Click
        'Check Database for other visits with same Barcode
        Dim iReturn As Integer = DataAccess.BarcodeDAC.CheckBarcode(txtBarcode.Text, myEntry.Id)
        Select Case iReturn
            Case -1 'Database Error
                MsgBox(PMSG(My.Resources.ERR_DB_FIELD_READERROR, ""))
            Case Is > 0 'Duplicate
                MsgBox(PMSG(My.Resources.ERR_BARCODE_ALREADY_EXISTS, txtBarcode.Text), MsgBoxStyle.Information)
                txtBarcode.BackColor = Color.FromArgb(255, 0, 0)
            Case Else 'No entries with this barcode
                txtBarcode.BackColor = Color.White
                MsgBox(PMSG("Strekkode er gyldig.", ""))
        End Select

    End Sub

    ''' <summary>
    ''' Opens the capture dialog on myEntry. After OK the preview is redrawn from myEntry.Picture,
    ''' and a missing picture clears it. Cancel leaves the preview unchanged.
    ''' </summary>
    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click
        Dim frm As Form = New frmCapturePic(myEntry)
        Dim result As DialogResult = frm.ShowDialog()

        If result = DialogResult.OK Then
            If myEntry.Picture IsNot Nothing Then
                ' The MemoryStream is left open because an Image made by Image.FromStream needs
                ' its stream for as long as the image is in use.
                pbVisitor.Image = Image.FromStream(New IO.MemoryStream(myEntry.Picture))
            Else
                pbVisitor.Image = Nothing
            End If
            pbVisitor.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Scans through WiaScan.ADFScan into myEntry.Document and shows the result in the same picture
    ''' box the photo uses. pbVisitor therefore displays whichever of the two was loaded last, and a
    ''' null scan clears it.
    ''' </summary>
    Private Sub btnScan_Click(sender As Object, e As EventArgs) Handles btnScan.Click
        Try
            myEntry.Document = WiaScan.ADFScan
            If myEntry.Document IsNot Nothing Then
                pbVisitor.Image = Image.FromStream(New IO.MemoryStream(myEntry.Document))
            Else
                pbVisitor.Image = Nothing
            End If
            pbVisitor.Refresh()
        Catch ex As Runtime.InteropServices.COMException
            ' One COM error code is ignored, with no log and no message. Any other COM error is
            ' logged with its code and shown.
            If ex.ErrorCode <> -2145320860 Then
                HandleError(ex.Message, ex.ErrorCode, "frmNew.Scan", 1, False)
                MsgBox(ex.Message)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmNew.Scan", 1, False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the shared preview to the scanned document; the photo and the document take turns
    ''' in pbVisitor.
    ''' </summary>
    Private Sub btnViewDoc_Click(sender As Object, e As EventArgs) Handles btnViewDoc.Click
        If myEntry.Document IsNot Nothing Then
            pbVisitor.Image = Image.FromStream(New IO.MemoryStream(myEntry.Document))
        Else
            pbVisitor.Image = Nothing
        End If
        pbVisitor.Refresh()
    End Sub

    ''' <summary>
    ''' Switches the shared preview back to the photo, or clears it when the visit has none.
    ''' </summary>
    Private Sub btnViewImg_Click(sender As Object, e As EventArgs) Handles btnViewImg.Click
        If myEntry.Picture IsNot Nothing Then
            pbVisitor.Image = Image.FromStream(New IO.MemoryStream(myEntry.Picture))
        Else
            pbVisitor.Image = Nothing
        End If
        pbVisitor.Refresh()
    End Sub

    Private Sub frmNewManual_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        bCancel = True
    End Sub

    Private Sub frmNewManual_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bNewEntry = True
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Retries the licence load only when the constructor left lk empty.
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = Guestbook.DataAccess.LicenseDAC.GetLicense
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    lk.ValidateKey()
                End Try
            End If
        End If

        'Display barcode controls if licence permits.
        If Not lk.HasBarcode Then
            grpBarcode.Visible = False
        Else
            grpBarcode.Visible = True
        End If

        ' The snapshot is taken after the constructor's SetupFields. For a new visit it holds the
        ' dates SetupFields set, and for a copy with bDates the dates reset by status. sOrgState
        ' is a String, so the status is kept as text, and optIn_Click and optOut_Click compare it
        ' with numbers.
        sOrgInDate = myEntry.InDate
        sOrgOutDate = myEntry.OutDate
        sOrgRegDate = myEntry.RegDate
        sOrgState = myEntry.VisitStatus

        bCancel = True
    End Sub

    ''' <summary>
    ''' Handles SelectionChangeCommitted for employee combo boxes drawn by SetupFields. When the
    ''' list holds Employee objects, as ReLoadEmployees binds them, the chosen employee becomes the
    ''' visit's employee. The combo text is then written to the Value slot given by the field's
    ''' StoreIndex, and indices outside 1 to 16 are ignored.
    ''' </summary>
    Private Sub cbo_EmployeeChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If bLoading = False Then

                ' With nothing selected, SelectedItem is Nothing, so GetType throws and the Catch
                ' only logs the error. When the list holds plain option strings, this test fails
                ' and only the Value slot is written.
                If DirectCast(sender, ComboBox).SelectedItem.GetType Is GetType(Types.Employee) Then
                    myEntry.EmployeeId = DirectCast(DirectCast(sender, ComboBox).SelectedItem, Types.Employee).Id
                    myEntry.VisitEmployee = DirectCast(DirectCast(sender, ComboBox).SelectedItem, Types.Employee)
                End If

                Select Case DirectCast(DirectCast(sender, ComboBox).Tag, Types.Field).StoreIndex
                    Case 1
                        myEntry.Value1 = DirectCast(sender, ComboBox).Text
                    Case 2
                        myEntry.Value2 = DirectCast(sender, ComboBox).Text
                    Case 3
                        myEntry.Value3 = DirectCast(sender, ComboBox).Text
                    Case 4
                        myEntry.Value4 = DirectCast(sender, ComboBox).Text
                    Case 5
                        myEntry.Value5 = DirectCast(sender, ComboBox).Text
                    Case 6
                        myEntry.Value6 = DirectCast(sender, ComboBox).Text
                    Case 7
                        myEntry.Value7 = DirectCast(sender, ComboBox).Text
                    Case 8
                        myEntry.Value8 = DirectCast(sender, ComboBox).Text
                    Case 9
                        myEntry.Value9 = DirectCast(sender, ComboBox).Text
                    Case 10
                        myEntry.Value10 = DirectCast(sender, ComboBox).Text
                    Case 11
                        myEntry.Value11 = DirectCast(sender, ComboBox).Text
                    Case 12
                        myEntry.Value12 = DirectCast(sender, ComboBox).Text
                    Case 13
                        myEntry.Value13 = DirectCast(sender, ComboBox).Text
                    Case 14
                        myEntry.Value14 = DirectCast(sender, ComboBox).Text
                    Case 15
                        myEntry.Value15 = DirectCast(sender, ComboBox).Text
                    Case 16
                        myEntry.Value16 = DirectCast(sender, ComboBox).Text
                End Select
            End If
        Catch exc As Exception
            HandleError(exc.Message, 0, "NewManual.EmployeeChanged()", 0, False)
        End Try

    End Sub
    ''' <summary>
    ''' SetupFields clears the selection with SelectedIndex -1 while bLoading is True, so that reset
    ''' does not reach myEntry. The stored value is the selected item's text after
    ''' Tools.StripIllegals, called with 100 as its second argument.
    ''' </summary>
    Private Sub cboArrangement_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboArrangement.SelectedIndexChanged
        If Not bLoading Then
            myEntry.VisitArrangement = Tools.StripIllegals(cboArrangement.SelectedItem.ToString, 100)
        End If
    End Sub
    ''' <summary>
    ''' Works like the arrangement handler, with 50 as the second argument to StripIllegals. GroupId
    ''' receives the selected item's text.
    ''' </summary>
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        If Not bLoading Then
            myEntry.GroupId = Tools.StripIllegals(cboGroup.SelectedItem.ToString, 50)
        End If
    End Sub

    ''' <summary>
    ''' Outside loading, resolves the chosen company and then reloads the employee fields for it.
    ''' While SetupFields loads a new visit, the handler only records the company, because
    ''' SetupFields reloads employees itself as it draws each employee field. While SetupFields
    ''' loads an edit, it changes nothing, so the stored company stands.
    ''' </summary>
    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged
        If Not bLoading Then

            If cboCompany.SelectedItem.GetType Is GetType(Types.Company) Then
                myEntry.CompanyId = DirectCast(cboCompany.SelectedItem, Types.Company).ID
                myEntry.VisitCompany = DirectCast(cboCompany.SelectedItem, Types.Company)
            Else
                ' SelectedValue is the company ID, because LoadCompanies sets ValueMember to "ID".
                ' colCompanies is looked up by that ID as a String.
                myEntry.CompanyId = cboCompany.SelectedValue
                myEntry.VisitCompany = colCompanies.Item(CType(cboCompany.SelectedValue, String))
            End If

            'Update employee list 
            'Load employees in this department if 1 - Employee does not Exist?
            ReLoadEmployees(myEntry.VisitCompany)

        ElseIf bNew Then 'IF this is a new vistor and we are in the process of loading
            ' This branch depends on SetupFields setting bNew before it selects a company.
            ' SetupFields also calls the handler directly, with the form as sender.
            If cboCompany.SelectedItem.GetType Is GetType(Types.Company) Then
                myEntry.CompanyId = DirectCast(cboCompany.SelectedItem, Types.Company).ID
                myEntry.VisitCompany = DirectCast(cboCompany.SelectedItem, Types.Company)
            Else
                myEntry.CompanyId = cboCompany.SelectedValue
                myEntry.VisitCompany = colCompanies.Item(CType(cboCompany.SelectedValue, String))

            End If
        End If
    End Sub

    ''' <summary>
    ''' A text change outside loading re-arms the recognition lookup in txt_LostFocus.
    ''' </summary>
    Private Sub txtFirst_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bLoading Then
            bNewEntry = True
        End If
    End Sub

    ''' <summary>
    ''' Attached by SetupFields to single-line and multi-line text boxes, so entering a field
    ''' selects its text and typing replaces it.
    ''' </summary>
    Private Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Attached only to the first field of a blank form, and only when recognition is on. For a new
    ''' visit, outside loading, with the lookup armed and text present, it searches earlier visits
    ''' by this text. If any match, the user can pick one in frmSelectVisit.
    ''' </summary>
    Private Sub txt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bNew Then Exit Sub
        If Not bLoading Then
            If bNewEntry Then
                If CType(sender, TextBox).Text <> "" Then

                    If globalsettings.Recognition Then
                        ' Disarmed before the query, so a failed or empty search is not repeated
                        ' when focus leaves again; FormClosing re-arms it.
                        bNewEntry = False

                        'Get a visit from database where this field = textbox.text
                        Dim useText As String = CType(sender, TextBox).Text

                        'Build search
                        Dim s As Types.Search = modAppTools.BuildVisitorSearch(DirectCast(CType(sender, TextBox).Tag, Types.Field).DisplayOrder - 1, useText)

                        'Add the distinct command parts to the query
                        Dim secondFormcmd As SqlCommand = s.MakeDistinctSearchCommand
                        ' The search is built from the field's DisplayOrder less one, so
                        ' DisplayOrder 1 gives 0. The connection is closed and the command
                        ' disposed in Finally whether or not the query succeeds. A failed query
                        ' shows VisitsDAC.LastError and ends the handler before any dialog.
                        Try
                            secondFormcmd.Connection = DataAccess.ConnectionManager.GetConnection
                            Me.dt = DataAccess.VisitsDAC.GetDistinctData(secondFormcmd).Tables(0)
                        Catch ex As Exception
                            MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, "") & Environment.NewLine & DataAccess.VisitsDAC.LastError)
                            Exit Sub
                        Finally
                            'Cleanup
                            secondFormcmd.Connection.Close()
                            secondFormcmd.Dispose()
                        End Try
                    End If

                    Dim iCount As Integer
                    ' An empty result skips the dialog and leaves the visit being typed as it is.
                    If dt IsNot Nothing Then
                        iCount = dt.Rows.Count
                    Else
                        iCount = 0
                    End If

                    Try
                        If iCount <> 0 Then
                            Dim fmSelect As New frmSelectVisit(dt, DirectCast(CType(sender, TextBox).Tag, Types.Field).StoreIndex)
                            If fmSelect.ShowDialog() = DialogResult.OK Then
                                'Populate Entry with selected Entry Visit
                                Dim retEntry As Types.Entry = fmSelect.retVal

                                ' A pre-registered match is edited in place as a check-in: it
                                ' keeps its Id, and bSetDates makes InDate now. Any other match is
                                ' copied into a new visit with a new Id and RegDate now, and
                                ' bSetDates makes its InDate now and clears its OutDate.
                                If retEntry.VisitStatus = 0 Then
                                    retEntry.VisitStatus = 1
                                    ' SetupFields clears pnlControls, which removes this text box
                                    ' itself, and redraws every field for the chosen visit.
                                    ' Because it is given an entry, the redraw does not attach
                                    ' this handler again.
                                    SetupFields(retEntry, False, True)
                                Else
                                    retEntry.VisitStatus = 1
                                    SetupFields(retEntry, True, True)
                                End If

                            Else 'Form was cancelled
                                ' Declining every match gives the visit being typed a fresh Id.
                                myEntry.Id = System.Guid.NewGuid.ToString
                            End If

                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Textbox.LostFocus()", 0, False)
                    End Try

                End If
            Else
                If CType(sender, TextBox).Text = "" Then Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Decides whether one panel control meets its field's obligatory rule. The field is found by
    ''' matching StoreIndex between fh.Fields and the control's Tag, and the first field with that
    ''' StoreIndex decides. Labels, controls without a Tag and controls whose field is not
    ''' obligatory pass.
    ''' </summary>
    Private Function Text_Validate(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        'Ignore labels for now...
        If sender.GetType Is GetType(Label) Then
            Return True
        End If

        For Each field As Types.Field In fh.Fields
            If Not CType(sender, Control).Tag Is Nothing Then
                If field.StoreIndex = CType(DirectCast(sender, Control).Tag, Types.Field).StoreIndex Then
                    'IF the control has content (think radiogroup for a while)
                    If field.IsObligatory Then
                        'If this is a combo-box
                        If field.IsEmployee And field.FieldType = 0 Then
                            For Each emp As Types.Employee In field.Employees
                                If CType(sender, Control).Text.ToLower = emp.Name.ToLower Then
                                    field.Employee = emp
                                    myEntry.VisitEmployee = emp
                                    myEntry.EmployeeId = emp.Id
                                    Return True
                                End If
                            Next
                            Return False
                        Else 'This is a text field
                            ' Any other obligatory field fails only when its Text is empty.
                            If CType(sender, Control).Text = "" Then
                                Return False
                            Else
                                Return True
                            End If
                        End If
                    Else 'If the field is not obligatory, return TRUE
                        Return True
                    End If
                End If
            End If
        Next

        Return True
    End Function


#Region "Textboxes"
    ''' <summary>
    ''' Writes edits to myEntry.Barcode in addition to the Text binding that SetupFields adds. The
    ''' check on bLoading skips the change raised when SetupFields binds the box.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        If Not bLoading Then
            myEntry.Barcode = txtBarcode.Text
        End If
    End Sub
#End Region
#Region "Datetimepickers"
    ''' <summary>
    ''' Joins the day from the date picker with the hour, minute and second from the time picker,
    ''' and both pickers of the pair share this handler. For example, a day in dtRegDate and
    ''' 14:05:30 in dtRegTime give that day at 14:05:30, with milliseconds dropped.
    ''' </summary>
    Private Sub dtRegDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtRegDate.ValueChanged, dtRegTime.ValueChanged
        If Not bLoading Then
            myEntry.RegDate = New Date(dtRegDate.Value.Year, dtRegDate.Value.Month, dtRegDate.Value.Day, dtRegTime.Value.Hour, dtRegTime.Value.Minute, dtRegTime.Value.Second)
        End If
    End Sub

    ''' <summary>
    ''' Joins the check-in day and time the same way. This handler also runs on each assignment
    ''' SetDate makes outside loading.
    ''' </summary>
    Private Sub dtInDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInDate.ValueChanged, dtInTime.ValueChanged
        If Not bLoading Then
            myEntry.InDate = New Date(dtInDate.Value.Year, dtInDate.Value.Month, dtInDate.Value.Day, dtInTime.Value.Hour, dtInTime.Value.Minute, dtInTime.Value.Second)
        End If
    End Sub

    ''' <summary>
    ''' Joins the check-out day and time the same way as the registration pair.
    ''' </summary>
    Private Sub dtOutDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtOutDate.ValueChanged, dtOutTime.ValueChanged
        If Not bLoading Then
            myEntry.OutDate = New Date(dtOutDate.Value.Year, dtOutDate.Value.Month, dtOutDate.Value.Day, dtOutTime.Value.Hour, dtOutTime.Value.Minute, dtOutTime.Value.Second)
        End If
    End Sub
#End Region
#Region "Radiobuttons"
    ''' <summary>
    ''' Stores the clicked button's caption, the field's Yes text, in the Value slot chosen by
    ''' StoreIndex; indices outside 1 to 16 are ignored. No bLoading check is needed, because
    ''' SetupFields restores the choice by setting Checked, which does not raise Click.
    ''' </summary>
    Private Sub rbYes_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case DirectCast(DirectCast(sender, RadioButton).Tag, Types.Field).StoreIndex
            Case 1
                myEntry.Value1 = DirectCast(sender, RadioButton).Text
            Case 2
                myEntry.Value2 = DirectCast(sender, RadioButton).Text
            Case 3
                myEntry.Value3 = DirectCast(sender, RadioButton).Text
            Case 4
                myEntry.Value4 = DirectCast(sender, RadioButton).Text
            Case 5
                myEntry.Value5 = DirectCast(sender, RadioButton).Text
            Case 6
                myEntry.Value6 = DirectCast(sender, RadioButton).Text
            Case 7
                myEntry.Value7 = DirectCast(sender, RadioButton).Text
            Case 8
                myEntry.Value8 = DirectCast(sender, RadioButton).Text
            Case 9
                myEntry.Value9 = DirectCast(sender, RadioButton).Text
            Case 10
                myEntry.Value10 = DirectCast(sender, RadioButton).Text
            Case 11
                myEntry.Value11 = DirectCast(sender, RadioButton).Text
            Case 12
                myEntry.Value12 = DirectCast(sender, RadioButton).Text
            Case 13
                myEntry.Value13 = DirectCast(sender, RadioButton).Text
            Case 14
                myEntry.Value14 = DirectCast(sender, RadioButton).Text
            Case 15
                myEntry.Value15 = DirectCast(sender, RadioButton).Text
            Case 16
                myEntry.Value16 = DirectCast(sender, RadioButton).Text
        End Select
    End Sub

    ''' <summary>
    ''' Works like rbYes_Click, storing the field's No text. The restore in SetupFields treats any
    ''' value other than "Ja" or the Yes caption as No.
    ''' </summary>
    Private Sub rbNo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case DirectCast(DirectCast(sender, RadioButton).Tag, Types.Field).StoreIndex
            Case 1
                myEntry.Value1 = DirectCast(sender, RadioButton).Text
            Case 2
                myEntry.Value2 = DirectCast(sender, RadioButton).Text
            Case 3
                myEntry.Value3 = DirectCast(sender, RadioButton).Text
            Case 4
                myEntry.Value4 = DirectCast(sender, RadioButton).Text
            Case 5
                myEntry.Value5 = DirectCast(sender, RadioButton).Text
            Case 6
                myEntry.Value6 = DirectCast(sender, RadioButton).Text
            Case 7
                myEntry.Value7 = DirectCast(sender, RadioButton).Text
            Case 8
                myEntry.Value8 = DirectCast(sender, RadioButton).Text
            Case 9
                myEntry.Value9 = DirectCast(sender, RadioButton).Text
            Case 10
                myEntry.Value10 = DirectCast(sender, RadioButton).Text
            Case 11
                myEntry.Value11 = DirectCast(sender, RadioButton).Text
            Case 12
                myEntry.Value12 = DirectCast(sender, RadioButton).Text
            Case 13
                myEntry.Value13 = DirectCast(sender, RadioButton).Text
            Case 14
                myEntry.Value14 = DirectCast(sender, RadioButton).Text
            Case 15
                myEntry.Value15 = DirectCast(sender, RadioButton).Text
            Case 16
                myEntry.Value16 = DirectCast(sender, RadioButton).Text
        End Select

    End Sub

    ''' <summary>
    ''' A pre-registered visit has neither arrival nor departure, so both dates are cleared. SetDate
    ''' shows only dates that are set, so the pickers keep their last values while opt_CheckChanged
    ''' disables them.
    ''' </summary>
    Private Sub optPre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPre.Click
        myEntry.VisitStatus = 0
        myEntry.InDate = Nothing
        myEntry.OutDate = Nothing
        SetDate()
    End Sub

    ''' <summary>
    ''' Copies the visit's dates into the three picker pairs and makes those pairs visible. A date
    ''' equal to Nothing (DateTime.MinValue) is skipped, so that pair keeps its value and
    ''' visibility.
    ''' </summary>
    Private Sub SetDate()
        If myEntry.RegDate <> Nothing Then
            dtRegDate.Value = myEntry.RegDate
            dtRegTime.Value = myEntry.RegDate
            dtRegDate.Visible = True
            dtRegTime.Visible = True
        End If

        If myEntry.InDate <> Nothing Then
            ' Kept in a local because assigning dtInDate raises dtInDate_ValueChanged. Outside
            ' loading, that handler rebuilds myEntry.InDate from the new day and the old time, so
            ' the time picker must be fed from the saved value. Once both pickers are set, InDate
            ' equals dIn to the second.
            Dim dIn As Date = myEntry.InDate
            dtInDate.Value = dIn
            dtInTime.Value = dIn
            dtInDate.Visible = True
            dtInTime.Visible = True
        End If

        If myEntry.OutDate <> Nothing Then
            ' Kept in a local for the same reason as dIn, through dtOutDate_ValueChanged.
            Dim dOut As Date = myEntry.OutDate
            dtOutDate.Value = dOut
            dtOutTime.Value = dOut
            dtOutDate.Visible = True
            dtOutTime.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the picker pairs that suit the chosen status: checked in enables only the arrival
    ''' pair, checked out enables both, and pre-registered enables neither. CheckedChanged is also
    ''' raised for the button being unchecked, so SetDate runs for that event as well.
    ''' </summary>
    Private Sub opt_CheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIn.CheckedChanged, optOut.CheckedChanged, optPre.CheckedChanged
        Select Case DirectCast(sender, RadioButton).Name
            Case "optIn"
                If DirectCast(sender, RadioButton).Checked Then
                    lblIn.Enabled = True
                    dtInDate.Enabled = True
                    dtInTime.Enabled = True
                    lblOut.Enabled = False
                    dtOutDate.Enabled = False
                    dtOutTime.Enabled = False
                End If
            Case "optOut"
                If DirectCast(sender, RadioButton).Checked Then
                    lblIn.Enabled = True
                    dtInDate.Enabled = True
                    dtInTime.Enabled = True
                    lblOut.Enabled = True
                    dtOutDate.Enabled = True
                    dtOutTime.Enabled = True
                End If
            Case "optPre"
                If DirectCast(sender, RadioButton).Checked Then
                    lblIn.Enabled = False
                    dtInDate.Enabled = False
                    dtInTime.Enabled = False
                    lblOut.Enabled = False
                    dtOutDate.Enabled = False
                    dtOutTime.Enabled = False
                End If
        End Select
        SetDate()
    End Sub

    ''' <summary>
    ''' Sets the checked-in status and chooses the dates. A new visit arrives now with no departure.
    ''' An edited visit that opened as checked in gets its opening dates back, so leaving this
    ''' button and returning undoes the change. Any other edited visit arrives now and its departure
    ''' is cleared.
    ''' </summary>
    Private Sub optIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optIn.Click
        myEntry.VisitStatus = 1

        If bNew = True Then
            myEntry.InDate = Now
            myEntry.OutDate = Nothing
        Else
            If sOrgState = 1 Then
                myEntry.InDate = sOrgInDate
                myEntry.OutDate = sOrgOutDate
            Else
                myEntry.InDate = Now
                myEntry.OutDate = Nothing
            End If

        End If
        SetDate()
    End Sub

    ''' <summary>
    ''' Sets the checked-out status. For an edited visit, opening status 2 restores both opening
    ''' dates, status 1 keeps the opening arrival and departs now, and status 0 arrives and departs
    ''' now. A new visit arrives and departs now.
    ''' </summary>
    Private Sub optOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOut.Click
        myEntry.VisitStatus = 2
        If bNew = True Then
            myEntry.InDate = Now
            myEntry.OutDate = Now
        Else
            If sOrgState = 2 Then
                myEntry.InDate = sOrgInDate
                myEntry.OutDate = sOrgOutDate
            ElseIf sOrgState = 1 Then
                myEntry.InDate = sOrgInDate
                myEntry.OutDate = Now
            Else
                myEntry.InDate = Now
                myEntry.OutDate = Now
            End If
        End If
        SetDate()
    End Sub
#End Region

    ''' <summary>
    ''' Draws all the fields to the form, based on how many fields of what type there is.
    ''' </summary>
    ''' <param name="e">The entry you want edited, in case of edit or copy visit</param>
    ''' <param name="bNewGUID">Is this a new Entry or did you want to copy an existing one?</param>
    ''' <param name="bSetDates">If the radio-button group is clicked, set the dates if True</param>
    ''' <remarks> By iterating through fields in the fh.fields collection, we are making sure they are listed in the order decided by the administrator</remarks>
    Public Function SetupFields(Optional ByVal e As Types.Entry = Nothing, Optional ByVal bNewGUID As Boolean = True, Optional ByVal bSetDates As Boolean = False) As Boolean
        Try
            ' Running vertical position in pixels: each field's label is placed 10 px, and its
            ' input 5 px, below the previous input's bottom. Starting at 0, a text field gets
            ' label Top 10 and box Top 5. A 20 px box moves iOffset to 25, so the next label sits
            ' at 35.
            Dim iOffset As Integer

            'Reset all fields to scratch
            pnlControls.Controls.Clear()
            ' Raised before anything is assigned, so the change handlers ignore every control
            ' update until it is cleared near the end. An exception leaves it raised.
            bLoading = True
            'Start creating entry
            If e IsNot Nothing Then
                ' e goes to CopyToNewVisit for a new or copied visit and to CopyTo for an edit,
                ' with myEntry as the other argument.
                If bNewGUID Then
                    e.CopyToNewVisit(myEntry)
                Else
                    e.CopyTo(myEntry)
                End If
            Else
                ' A blank form starts as checked in, with registration and arrival set to now.
                myEntry = New Types.Entry
                myEntry.VisitStatus = 1
                myEntry.RegDate = Now
                myEntry.InDate = Now
            End If

            If bNewGUID Then
                ' A new or copied visit gets a new GUID Id and shows the next barcode without
                ' reserving it. sTempBarcode remembers that barcode, so OK can tell whether it was
                ' changed.
                myEntry.Id = System.Guid.NewGuid.ToString
                myEntry.Barcode = Types.Barcodes.ReadBarcode
                sTempBarcode = myEntry.Barcode
                SetNewCaption()
                myEntry.RegDate = Now
                bNew = True
            Else
                SetEditCaption()
                bNew = False
            End If

            ' Resets the dates by status. A copied visit with status 2 arrives and departs now,
            ' status 0 has both dates cleared, and any other status keeps its dates.
            If bSetDates Then
                If myEntry.VisitStatus = 0 Then
                    myEntry.InDate = Nothing
                    myEntry.OutDate = Nothing
                ElseIf myEntry.VisitStatus = 1 Then
                    myEntry.InDate = Now
                    myEntry.OutDate = Nothing
                ElseIf myEntry.VisitStatus = 2 Then
                    myEntry.InDate = Now
                    myEntry.OutDate = Now
                End If

            End If

            'Add arrangement information (not a field)
            LoadArrangements()
            ' An entry with no arrangement or group leaves the combo unselected; otherwise the
            ' stored text is put into the combo's Text.
            If myEntry.VisitArrangement = Nothing Then
                cboArrangement.SelectedIndex = -1
            Else
                cboArrangement.Text = myEntry.VisitArrangement
            End If

            'Add group information
            LoadGroups()
            If myEntry.GroupId = Nothing Then
                cboGroup.SelectedIndex = -1
            Else
                cboGroup.Text = myEntry.GroupId
            End If

            'Add company information
            If cboCompany.Items.Count = 0 Or cboCompany.Items.Count <> DataAccess.LocationDAC.Location(My.Settings.Location).Companies.Count Then
                ' The company list is reloaded when it is empty or its size differs from the
                ' company count of the location in My.Settings.Location. Or evaluates both sides,
                ' so the location is read on every call.
                LoadCompanies()
            End If
            ' Chooses the company in this order. A VisitCompany with an ID is selected as it is.
            ' Otherwise a CompanyId found in colCompanies is resolved and selected. An unknown
            ' CompanyId selects the first company only when none is selected yet. With neither,
            ' the first company is selected.
            If myEntry.VisitCompany.ID IsNot Nothing Then
                cboCompany.SelectedItem = myEntry.VisitCompany
            ElseIf myEntry.CompanyId <> Nothing Then
                If colCompanies.ContainsKey(myEntry.CompanyId) Then
                    myEntry.VisitCompany = colCompanies.Item(myEntry.CompanyId)
                    cboCompany.SelectedItem = myEntry.VisitCompany
                Else
                    'If none exist
                    If colCompanies.Count > 0 Then
                        If cboCompany.SelectedIndex = -1 Then
                            cboCompany.SelectedIndex = 0
                            ' Called directly because setting SelectedIndex to 0 raises no event
                            ' when it was already 0. With bLoading raised, the handler records the
                            ' company only for a new visit.
                            cboCompany_SelectedIndexChanged(Me, New EventArgs)
                        End If
                    End If
                End If
            Else 'Probably a new manual visitor, then.
                If colCompanies.Count > 0 Then
                    cboCompany.SelectedIndex = 0
                    cboCompany_SelectedIndexChanged(Me, New EventArgs)
                End If
            End If

            Select Case myEntry.VisitStatus
                Case 0
                    ' Setting Checked to False before True forces CheckedChanged even when the
                    ' button was already checked, so picker enabling and SetDate run for the
                    ' loaded status. Setting Checked does not raise Click, so the status and dates
                    ' in myEntry are not changed here. A status other than 0, 1 or 2 shows as
                    ' pre-registered while myEntry keeps its value.
                    optPre.Checked = False
                    optPre.Checked = True
                Case 1
                    optIn.Checked = False
                    optIn.Checked = True
                Case 2
                    optOut.Checked = False
                    optOut.Checked = True
                Case Else
                    optPre.Checked = False
                    optPre.Checked = True
            End Select

            'Add barcode information
            If txtBarcode.DataBindings.Count = 0 Then
                ' Recreating the binding makes txtBarcode follow the current myEntry. RemoveAt(0)
                ' drops the one binding a previous call added.
                txtBarcode.DataBindings.Add("Text", myEntry, "Barcode")
            Else
                txtBarcode.DataBindings.RemoveAt(0)
                txtBarcode.DataBindings.Add("Text", myEntry, "Barcode")
            End If

            'Start looping through the fields collection
            s = New Types.Search

            ' Draws fields in fh.Fields order, skipping missing and unused ones. Each input
            ' control's Tag holds its field, which Text_Validate, ReLoadEmployees and the handlers
            ' read for its StoreIndex.
            For i As Integer = 0 To fh.Fields.Count - 1
                'Get widget position information
                Dim fld As Types.Field = fh.Fields.Item(i)

                'Draw fields
                If fld IsNot Nothing Then
                    If fld.IsInUse Then
                        Select Case fld.FieldType
                            Case 0, 10
                                Dim lbl As New Label
                                lbl.AutoSize = True
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                ' The label of an obligatory field is bold.
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)
                                Dim txt As New TextBox
                                txt.Top = iOffset + 5
                                txt.Left = 110
                                txt.Visible = True
                                txt.Tag = fld
                                txt.Width = 180
                                AddHandler txt.GotFocus, AddressOf txt_GotFocus
                                'If this is the firstfield in the collection, check if we want to do a "Sjekk inn/kort-search
                                If Not e Is Nothing Then
                                    'This is a copy or edit
                                Else
                                    ' Recognition is attached only on a blank form, to the field
                                    ' marked as the first field; copies and edits never get it.
                                    If fld.IsFirstField Then 'is this the firstfield?
                                        If globalsettings.Recognition Then 'do we have Recognition turned on?
                                            AddHandler txt.LostFocus, AddressOf txt_LostFocus 'Of course we do!
                                        End If
                                    End If
                                End If

                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(txt)
                                ' Binds to the property named by StoreIndex, so StoreIndex 7 binds
                                ' to "Value7"; text typed here reaches myEntry through this
                                ' binding.
                                txt.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String))

                                iOffset = txt.Top + txt.Height
                                ' The box is already in the panel here, which ReLoadEmployees
                                ' needs because it finds the control by searching pnlControls; it
                                ' then gives the box an autocomplete list. When the entry's
                                ' company has no ID, the company selected in cboCompany is used.
                                If fld.IsEmployee Then
                                    If myEntry.VisitCompany.ID Is Nothing Then
                                        ReLoadEmployees(CType(cboCompany.SelectedItem, Types.Company))
                                    Else
                                        ReLoadEmployees(myEntry.VisitCompany)
                                    End If
                                End If
                            Case 2
                                Dim lbl As New Label
                                lbl.AutoSize = True
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)
                                ' This local DateTimePicker is unrelated to the form's dt table
                                ' field.
                                Dim dt As New DateTimePicker
                                dt.Top = iOffset + 5
                                dt.Left = 110
                                dt.Visible = True
                                dt.Tag = fld
                                dt.Width = 180
                                dt.Format = DateTimePickerFormat.Short
                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(dt)
                                'Binding the datetimepicker and the textbox to their field in the dataset
                                Dim FInfo As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
                                ' The Value slot holds text. The binding formats with the current
                                ' culture's short date pattern and uses InvariantCulture as the
                                ' format provider, and OnPropertyChanged passes each change to
                                ' myEntry at once.
                                dt.DataBindings.Add("Value", myEntry, "Value" & CType(fld.StoreIndex, String), True, DataSourceUpdateMode.OnPropertyChanged, Nothing, FInfo.ShortDatePattern, CultureInfo.InvariantCulture)
                                iOffset = dt.Top + dt.Height
                            Case 3
                                Dim lbl As New Label
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)

                                Dim txt As New TextBox
                                txt.Top = iOffset + 5
                                txt.Left = 110
                                txt.Multiline = True
                                ' Multi-line box 75 px high; iOffset grows by its full height.
                                txt.Height = 75
                                txt.Width = 180
                                txt.Visible = True
                                txt.Tag = fld

                                AddHandler txt.GotFocus, AddressOf txt_GotFocus
                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(txt)

                                txt.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String))

                                iOffset = txt.Top + txt.Height
                            Case 1
                                Dim lbl As New Label
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)

                                Dim cbo As New ComboBox
                                cbo.Top = iOffset + 5
                                cbo.Left = 110
                                cbo.Width = 180
                                cbo.Visible = True
                                cbo.Tag = fld
                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(cbo)

                                ' Employee combos get their list from ReLoadEmployees after they
                                ' are added to the panel, and they write through
                                ' cbo_EmployeeChange as well as the Text binding. Other combos
                                ' list the field's Options, built from the field's list file when
                                ' ListMode equals the file mode and from an empty path otherwise.
                                If fld.IsEmployee Then
                                    If myEntry.VisitCompany.ID Is Nothing Then
                                        ReLoadEmployees(CType(cboCompany.SelectedItem, Types.Company))
                                    Else
                                        ReLoadEmployees(myEntry.VisitCompany)
                                    End If
                                    AddHandler cbo.SelectionChangeCommitted, AddressOf cbo_EmployeeChange
                                    cbo.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String), False, DataSourceUpdateMode.OnPropertyChanged)
                                Else
                                    If fld.ListMode = fld.DataType.File Then
                                        fld.BuildOptions(fld.ListFile, Nothing)
                                    Else
                                        fld.BuildOptions("", Nothing)
                                    End If
                                    ' Setting DataSource to Nothing first makes the combo rebind
                                    ' to the newly built list.
                                    cbo.DataSource = Nothing
                                    cbo.DataSource = System.Collections.ArrayList.Synchronized(fld.Options)
                                    cbo.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String))
                                End If
                                iOffset = cbo.Top + cbo.Height
                            Case 4
                                Dim lbl As New Label
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                ' Yes/No questions take their label and button captions from the
                                ' field's text for the culture in My.Settings.Culture.
                                lbl.Text = fld.Text(fld.TextIndexAt(My.Settings.Culture)).Text
                                lbl.Width = pnlControls.Width - 28
                                lbl.AutoSize = False
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)

                                'Increase the height of a Label based on character-length of stored text.
                                Dim g As Graphics = lbl.CreateGraphics
                                Dim lbllineCount As Integer
                                Dim stSize As SizeF = g.MeasureString(lbl.Text, lbl.Font) 'get the size of the string in the label

                                ' The line count is the measured text width divided by the label
                                ' width, truncated, plus one; each extra line adds the label
                                ' height less 7 px. For example, 600 px of text in a 300 px label
                                ' gives 3 lines, and a 23 px label becomes 23*3-14 = 55 px high.
                                lbllineCount = Int(stSize.Width / lbl.Width) + 1 'get the number of lines the text will take.   
                                lbl.Height = (lbl.Height * lbllineCount) - (7 * (lbllineCount - 1))
                                lbl.BorderStyle = BorderStyle.FixedSingle

                                ' rb2 is the Yes button and rb the No button, named rbYes or rbNo
                                ' plus StoreIndex, such as rbYes4. The pair stacks under the
                                ' label, and iOffset ends below the No button.
                                Dim rb2 As New RadioButton
                                rb2.Top = iOffset + lbl.Height + 7
                                rb2.Left = 110
                                rb2.Text = fld.Text(fld.TextIndexAt(My.Settings.Culture)).YesButton
                                rb2.Visible = True
                                rb2.Tag = fld
                                rb2.Name = "rbYes" & CType(fld.StoreIndex, String)

                                Dim rb As New RadioButton
                                rb.Top = iOffset + lbl.Height + rb2.Height + 4
                                rb.Left = 110
                                rb.Text = fld.Text(fld.TextIndexAt(My.Settings.Culture)).NoButton
                                rb.Visible = True
                                rb.Tag = fld
                                rb.Name = "rbNo" & CType(fld.StoreIndex, String)

                                AddHandler rb2.Click, AddressOf rbYes_Click
                                AddHandler rb.Click, AddressOf rbNo_Click

                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(rb2)
                                pnlControls.Controls.Add(rb)

                                ' A stored Yes is restored only when the slot equals "Ja" (as the kiosk
                                ' stores it) or the Yes button text;
                                ' any other value checks No. A blank form leaves both buttons
                                ' unchecked.
                                If Not e Is Nothing Then
                                    Select Case fld.StoreIndex
                                        Case 1
                                            If myEntry.Value1 = "Ja" OrElse myEntry.Value1 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 2
                                            If myEntry.Value2 = "Ja" OrElse myEntry.Value2 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 3
                                            If myEntry.Value3 = "Ja" OrElse myEntry.Value3 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 4
                                            If myEntry.Value4 = "Ja" OrElse myEntry.Value4 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 5
                                            If myEntry.Value5 = "Ja" OrElse myEntry.Value5 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 6
                                            If myEntry.Value6 = "Ja" OrElse myEntry.Value6 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 7
                                            If myEntry.Value7 = "Ja" OrElse myEntry.Value7 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 8
                                            If myEntry.Value8 = "Ja" OrElse myEntry.Value8 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 9
                                            If myEntry.Value9 = "Ja" OrElse myEntry.Value9 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 10
                                            If myEntry.Value10 = "Ja" OrElse myEntry.Value10 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 11
                                            If myEntry.Value11 = "Ja" OrElse myEntry.Value11 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 12
                                            If myEntry.Value12 = "Ja" OrElse myEntry.Value12 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 13
                                            If myEntry.Value13 = "Ja" OrElse myEntry.Value13 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 14
                                            If myEntry.Value14 = "Ja" OrElse myEntry.Value14 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 15
                                            If myEntry.Value15 = "Ja" OrElse myEntry.Value15 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                        Case 16
                                            If myEntry.Value16 = "Ja" OrElse myEntry.Value16 = rb2.Text Then
                                                rb2.Checked = True
                                            Else
                                                rb.Checked = True
                                            End If
                                    End Select
                                End If

                                iOffset = rb.Top + rb.Height
                            Case 5
                                Dim lbl As New Label
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)

                                Dim txt As New TextBox
                                txt.Top = iOffset + 5
                                txt.Left = 110
                                txt.Multiline = True
                                txt.Height = 75
                                txt.Width = 180
                                txt.Visible = True
                                txt.Tag = fld

                                AddHandler txt.GotFocus, AddressOf txt_GotFocus
                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(txt)

                                txt.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String))

                                iOffset = txt.Top + txt.Height
                            Case 6
                                ' Field types 6 and 7 add no panel control; they only enable the
                                ' document buttons or the photo buttons.
                                btnScan.Enabled = True
                                btnViewDoc.Enabled = True
                            Case 7
                                btnPicture.Enabled = True
                                btnViewImg.Enabled = True
                            Case 9
                                Dim lbl As New Label
                                lbl.AutoSize = True
                                lbl.Top = iOffset + 10
                                lbl.Left = 5
                                lbl.Text = fld.Name
                                lbl.Visible = True
                                lbl.Font = New System.Drawing.Font("MS Sans Serif", 12, IIf(fld.IsObligatory = True, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular), System.Drawing.GraphicsUnit.Pixel)
                                Dim txt As New TextBox
                                txt.Top = iOffset + 5
                                txt.Left = 110
                                txt.Visible = True
                                txt.Tag = fld
                                txt.Width = 180
                                txt.Enabled = False 'Static fields are disabled

                                pnlControls.Controls.Add(lbl)
                                pnlControls.Controls.Add(txt)

                                ' Static fields are disabled. A new visit gets
                                ' My.Settings.StaticText in its slot before the binding is made,
                                ' so the box shows that text, while an edit shows the stored
                                ' value.
                                If bNew Then 'If this is a new visit
                                    Select Case fld.StoreIndex
                                        Case 1
                                            myEntry.Value1 = My.Settings.StaticText
                                        Case 2
                                            myEntry.Value2 = My.Settings.StaticText
                                        Case 3
                                            myEntry.Value3 = My.Settings.StaticText
                                        Case 4
                                            myEntry.Value4 = My.Settings.StaticText
                                        Case 5
                                            myEntry.Value5 = My.Settings.StaticText
                                        Case 6
                                            myEntry.Value6 = My.Settings.StaticText
                                        Case 7
                                            myEntry.Value7 = My.Settings.StaticText
                                        Case 8
                                            myEntry.Value8 = My.Settings.StaticText
                                        Case 9
                                            myEntry.Value9 = My.Settings.StaticText
                                        Case 10
                                            myEntry.Value10 = My.Settings.StaticText
                                        Case 11
                                            myEntry.Value11 = My.Settings.StaticText
                                        Case 12
                                            myEntry.Value12 = My.Settings.StaticText
                                        Case 13
                                            myEntry.Value13 = My.Settings.StaticText
                                        Case 14
                                            myEntry.Value14 = My.Settings.StaticText
                                        Case 15
                                            myEntry.Value15 = My.Settings.StaticText
                                        Case 16
                                            myEntry.Value16 = My.Settings.StaticText
                                    End Select
                                End If
                                txt.DataBindings.Add("Text", myEntry, "Value" & CType(fld.StoreIndex, String))

                                iOffset = txt.Top + txt.Height
                            Case Else
                                'Do Nothing.
                        End Select

                        ' Records the search field in the form's template, as described on the
                        ' field s.
                        If fld.IsSearchField = True Then
                            s.Field = fld.Name
                            s.FieldMatchMode = My.Resources.STATIC_CBO_LIKE
                            s.FieldValue = ""
                        End If
                    End If
                End If

            Next

            'Drawing GuestNet settings to form if applicable
            If lk.HasGuestNet Then
                ' The GuestNet rows are disabled and bound to Username and Password. For a new
                ' visit they stay empty until OK fills them just before saving.
                Dim lblUser As New Label
                lblUser.AutoSize = True
                lblUser.Top = iOffset + 10
                lblUser.Left = 5
                lblUser.Text = My.Resources.STATIC_USERNAME
                lblUser.Visible = True

                Dim txtUser As New TextBox
                txtUser.Top = iOffset + 5
                txtUser.Left = 110
                txtUser.Visible = True
                txtUser.Width = 180
                txtUser.Enabled = False 'Static fields are disabled

                pnlControls.Controls.Add(lblUser)
                pnlControls.Controls.Add(txtUser)

                txtUser.DataBindings.Add("Text", myEntry, "Username")
                iOffset = txtUser.Top + txtUser.Height

                Dim lblPass As New Label
                lblPass.AutoSize = True
                lblPass.Top = iOffset + 10
                lblPass.Left = 5
                lblPass.Text = My.Resources.STATIC_PASSWORD
                lblPass.Visible = True

                Dim txtPass As New TextBox
                txtPass.Top = iOffset + 5
                txtPass.Left = 110
                txtPass.Visible = True
                txtPass.Width = 180
                txtPass.Enabled = False 'Static fields are disabled

                pnlControls.Controls.Add(lblPass)
                pnlControls.Controls.Add(txtPass)

                txtPass.DataBindings.Add("Text", myEntry, "Password")
                iOffset = txtPass.Top + txtPass.Height

            End If

            ' Reads the picture and document again from VisitInfo by e.Id, so a copy takes them
            ' from the source visit. A NULL column leaves myEntry's value as it was. If no row
            ' comes back, Rows(0) throws and the Catch below returns False.
            If Not e Is Nothing Then
                'Adding images and Document to the visit if applicable
                Dim connection As SqlConnection = DataAccess.ConnectionManager.GetConnection
                Dim getcmd As New SqlCommand("Select Id,Status,RegDate,Picture,Document From VisitInfo Where Id = @Id", connection)
                getcmd.Parameters.AddWithValue("@Id", e.Id)
                Dim myDS As DataSet = DataAccess.VisitsDAC.GetData(getcmd)

                'Document first
                If Not myDS.Tables(0).Rows(0)("Document") Is DBNull.Value Then
                    myEntry.Document = CType(myDS.Tables(0).Rows(0)("Document"), Byte())
                End If

                'Then Picture
                If Not myDS.Tables(0).Rows(0)("Picture") Is DBNull.Value Then
                    myEntry.Picture = CType(myDS.Tables(0).Rows(0)("Picture"), Byte())
                End If
                connection.Close()
                getcmd.Dispose()
                myDS.Dispose()

            End If

            ' Handlers may write to myEntry again from here. Controls.Item(1) is the input of the
            ' first drawn field, because each field adds its label first. A panel with fewer than
            ' two controls throws into the Catch.
            bLoading = False
            pnlControls.Controls.Item(1).Select()
            'Adding images and Document to the visit if applicable
            If myEntry.Picture IsNot Nothing Then
                ' The preview starts on the photo rather than the document.
                pbVisitor.Image = Image.FromStream(New IO.MemoryStream(myEntry.Picture))
            Else
                pbVisitor.Image = Nothing
            End If
            pbVisitor.Refresh()

            Return True

        Catch ex As Exception
            ' Any failure while building is logged and reported as False, and the panel may then
            ' be only partly drawn.
            HandleError(ex.Message, 0, "frmNewManual:Setupfields()", 0, False)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Takes the caption from a resource through PMSG with an empty argument. SetupFields uses this
    ''' caption for edits and SetNewCaption for new or copied visits.
    ''' </summary>
    Sub SetEditCaption()
        Me.Text = PMSG(My.Resources.STATIC_EDIT_CAPTION_CHANGE, "")
    End Sub
    Public Sub SetNewCaption()
        Me.Text = PMSG(My.Resources.STATIC_EDIT_CAPTION_NEW, "")
    End Sub


    ''' <summary>
    ''' Refills the list of one employee control for company c, visiting employee fields in
    ''' fh.Fields order. For each field, BuildOptions gets c's EmployeePath and c, and the panel is
    ''' searched for a combo box or text box tagged with the same StoreIndex. The first control
    ''' found is updated and True is returned. If c is Nothing, or no employee field has a control
    ''' yet, the result is False.
    ''' </summary>
    Private Function ReLoadEmployees(ByVal c As Types.Company) As Boolean
        For Each f As Types.Field In fh.Fields
            If f.IsEmployee AndAlso Not c Is Nothing Then
                f.BuildOptions(c.EmployeePath, c)
                Dim storeIndex As Integer = f.StoreIndex
                For Each ctrl As Control In pnlControls.Controls
                    If ctrl.GetType Is GetType(ComboBox) Then
                        If CType(ctrl.Tag, Types.Field).StoreIndex = storeIndex Then
                            ' With employees, the combo lists Employee objects that show Name,
                            ' which is what cbo_EmployeeChange tests for. Without employees, it
                            ' lists the field's Options as plain strings.
                            If f.Employees.Count > 0 Then
                                CType(ctrl, ComboBox).DataSource = Nothing
                                CType(ctrl, ComboBox).DataSource = CType(f.Employees, List(Of Types.Employee))
                                CType(ctrl, ComboBox).DisplayMember = "Name"
                                CType(ctrl, ComboBox).ValueMember = "ID"
                            Else
                                CType(ctrl, ComboBox).DataSource = Nothing
                                CType(ctrl, ComboBox).Items.Clear()
                                For Each s As String In f.Options
                                    CType(ctrl, ComboBox).Items.Add(s)
                                Next
                            End If
                            ' Clearing the selection keeps an employee of the previous company
                            ' from staying chosen.
                            CType(ctrl, ComboBox).SelectedIndex = -1
                            Return True
                        End If
                    ElseIf ctrl.GetType Is GetType(TextBox) Then
                        If CType(ctrl.Tag, Types.Field).StoreIndex = storeIndex Then
                            If f.Employees.Count > 0 Then
                                ' Text boxes get suggest-append completion from employee names, or
                                ' from Options when the company has no employees.
                                CType(ctrl, TextBox).AutoCompleteMode = AutoCompleteMode.SuggestAppend

                                Dim autoCmplt As New AutoCompleteStringCollection
                                For Each emp As Types.Employee In f.Employees
                                    autoCmplt.Add(emp.Name)
                                Next
                                CType(ctrl, TextBox).AutoCompleteCustomSource = autoCmplt
                                CType(ctrl, TextBox).AutoCompleteSource = AutoCompleteSource.CustomSource
                            Else
                                CType(ctrl, TextBox).AutoCompleteMode = AutoCompleteMode.SuggestAppend

                                Dim autoCmplt As New AutoCompleteStringCollection
                                For Each s As String In f.Options
                                    autoCmplt.Add(s)
                                Next
                                CType(ctrl, TextBox).AutoCompleteCustomSource = autoCmplt
                                CType(ctrl, TextBox).AutoCompleteSource = AutoCompleteSource.CustomSource
                            End If
                            Return True
                        End If

                    End If
                Next

            End If

        Next
        Return False

    End Function


    ''' <summary>
    ''' Setting DataSource to Nothing first makes the combo rebind even when GroupList returns the
    ''' same list object.
    ''' </summary>
    Private Sub LoadGroups()
        cboGroup.DataSource = Nothing
        cboGroup.DataSource = globalsettings.GroupList
    End Sub

    ''' <summary>
    ''' Lists only the arrangements returned by GetActiveAndUpcomingList, with Name as both display
    ''' text and value. DisplayMember and ValueMember are set before DataSource, so the new list
    ''' binds with them.
    ''' </summary>
    Private Sub LoadArrangements()
        cboArrangement.DataSource = Nothing
        cboArrangement.DisplayMember = "Name"
        cboArrangement.ValueMember = "Name"
        cboArrangement.DataSource = Types.Arrangement.GetActiveAndUpcomingList
    End Sub

    ''' <summary>
    ''' Lists the companies of the location in My.Settings.Location. ValueMember "ID" is what
    ''' cboCompany_SelectedIndexChanged reads when the item is not a Company object. SetupFields
    ''' compares this list's size with the same location to decide when to reload.
    ''' </summary>
    Private Sub LoadCompanies()
        cboCompany.DataSource = Nothing

        cboCompany.DisplayMember = "Name"
        cboCompany.ValueMember = "ID"

        cboCompany.DataSource = DataAccess.LocationDAC.Location(My.Settings.Location).Companies
    End Sub
End Class
