Imports LANBETEC.Guestbook.Utilities.Excel
Imports LANBETEC.Guestbook.Utilities.Excel.ExcelFile
Imports LANBETEC.Guestbook.Extensions
Imports System.Data.SqlClient
Imports LANBETEC.Guestbook.Utilities


Module modAppTools

#Region "Public Variables"
    Public upLoading As Boolean
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' CreatePrintableDS declares its own local dt, so that method neither reads nor changes this
    ''' module-level table.
    ''' </summary>
    Dim dt As DataTable
#End Region

    ''' <summary>
    ''' Only resets modGlobal.bFieldSetupChanged to False; nothing else is set up here.
    ''' </summary>
    Sub SetupDefaults()
        modGlobal.bFieldSetupChanged = False
    End Sub

    ''' <summary>
    ''' Turns a list of hex byte tokens into a byte array, one byte per token, e.g. "0A-ff, 1G"
    ''' gives 10, 255 and 0.
    ''' </summary>
    Public Function stringToHEX(ByVal s As String) As Byte()
        Dim hex() As Byte
        ' Commas, dashes and spaces all act as separators and empty pieces are dropped, so "0A,
        ' FF" and "0A--FF" both give two tokens; an empty or separator-only string gives no
        ' tokens.
        Dim arrBytes() As String = s.Split(New Char() {","c, "-"c, " "c}, StringSplitOptions.RemoveEmptyEntries)

        ' With zero tokens this ReDims to -1, which in VB yields a valid zero-length array rather
        ' than an error, so empty input returns an empty array.
        ReDim hex((arrBytes.Length) - 1)

        For i As Integer = 0 To arrBytes.Length - 1
            Try
                ' Each token is parsed as base 16; a token that is not hex or exceeds FF, such as
                ' "1G" or "100", throws, and the Catch stores 0 in that slot instead of failing
                ' the whole conversion, so the output length always equals the token count.
                hex(i) = Convert.ToByte(arrBytes(i), 16)
            Catch
                hex(i) = 0
            End Try
        Next

        Return hex
    End Function

#Region "Black Box Neccessities"

    ''' <summary>
    ''' Prints, or previews and then prints, one VisitsPrintDocument covering the ids in col with
    ''' their entries taken from inH. f chooses the header: 0 gives the evacuation report title and
    ''' any other value the list caption. Apart from the header, the two branches below differ only
    ''' in the icon of the invalid-printer message when not previewing, which is Critical for the
    ''' evacuation report. Errors are shown and logged but not rethrown, and inH.Entries is emptied
    ''' whatever happens.
    ''' </summary>
    Public Sub PrintListByIds(
    ByVal col As List(Of String),
    ByVal inH As Collections.EntryHolder,
    ByVal f As Integer,
    Optional ByVal preview As Boolean = False)

        'Create the document to print
        Dim pd As New VisitsPrintDocument

        Try

            If f = 0 Then
                pd.HeaderText = My.Resources.REPORT_EVACUATION
            Else
                pd.HeaderText = My.Resources.REPORT_LIST_CAPTION
            End If

            ' The id list and the holder are handed to the document by reference; because the
            ' Finally below clears inH.Entries, the document has to be finished with them before
            ' this method returns.
            pd.Ids = col
            pd.EntryH = inH
            pd.ListIndex = 0

            ' The paper size is checked before anything is printed or previewed. Any other size
            ' shows the format message and prints nothing. Mono gives the A sizes of a CUPS
            ' printer as Custom, so their names count too.
            If pd.DefaultPageSettings.PaperSize.Kind = Drawing.Printing.PaperKind.A4 Or _
            pd.DefaultPageSettings.PaperSize.Kind = Drawing.Printing.PaperKind.A3 Or _
            pd.DefaultPageSettings.PaperSize.Kind = Drawing.Printing.PaperKind.A5 Or _
            New String() {"A4", "A3", "A5"}.Contains(pd.DefaultPageSettings.PaperSize.PaperName) Then
                If f = 0 Then

                    ' With preview on, the document is printed only if the preview dialog closes
                    ' with OK; any other result prints nothing and shows no message.
                    If preview Then
                        Dim pdlg As New PrintPreviewDialog
                        pdlg.Document = pd
                        If pdlg.ShowDialog() = DialogResult.OK Then
                            ' IsValid is checked just before Print so an unknown or missing
                            ' printer name produces the ERR_EVACUATION_PRINTER message naming that
                            ' printer instead of an exception from Print.
                            If pd.PrinterSettings.IsValid Then
                                pd.Print()
                            Else
                                MsgBox(PMSG(My.Resources.ERR_EVACUATION_PRINTER, pd.PrinterSettings.PrinterName), MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)
                            End If
                        End If
                        ' The preview dialog is disposed whatever its result was, after any
                        ' printing it led to has finished.
                        pdlg.Dispose()
                    Else
                        If pd.PrinterSettings.IsValid Then
                            pd.Print()
                        Else
                            ' This is the only place the invalid-printer message uses the Critical
                            ' icon: evacuation report, printed without preview.
                            MsgBox(PMSG(My.Resources.ERR_EVACUATION_PRINTER, pd.PrinterSettings.PrinterName), MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1)
                        End If
                    End If

                Else

                    ' Same flow as the evacuation branch but under the list caption; the
                    ' invalid-printer message here uses the Exclamation icon in both the preview
                    ' and the direct case and reuses the same printer resource text.
                    If preview Then
                        Dim pdlg As New PrintPreviewDialog
                        pdlg.Document = pd
                        If pdlg.ShowDialog() = DialogResult.OK Then
                            If pd.PrinterSettings.IsValid Then
                                pd.Print()
                            Else
                                MsgBox(PMSG(My.Resources.ERR_EVACUATION_PRINTER, pd.PrinterSettings.PrinterName), MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)
                            End If
                        End If
                        pdlg.Dispose()
                    Else
                        If pd.PrinterSettings.IsValid Then
                            pd.Print()
                        Else
                            MsgBox(PMSG(My.Resources.ERR_EVACUATION_PRINTER, pd.PrinterSettings.PrinterName), MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)
                        End If
                    End If

                End If
            Else
                ' Reached when neither the paper kind nor the paper name matches A3, A4 or A5; the
                ' message names the paper that was found and nothing is printed or previewed.
                MsgBox(PMSG(My.Resources.ERR_EVACUATION_PRINTERFORMAT, pd.DefaultPageSettings.PaperSize.PaperName), MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1)
                'Not A4 or A5 so abort
            End If

        Catch ex As Exception
            ' Any exception, including one thrown by Print, is shown to the user with the method
            ' tag and also logged through HandleError; it is not passed on, unlike in the label
            ' printers below.
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "modAppTools:PrintListByIds()") & Environment.NewLine & ex.Message)
            HandleError(ex.Message, 0, "modAppTools:PrintListByIds()")

        Finally
            ' Runs on every path, including the wrong-paper path, so the document is disposed and
            ' the caller's holder is emptied even when nothing was printed; a caller that still
            ' needs the entries has to copy them before calling.
            pd.Dispose()
            inH.Entries.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Prints up to three kinds of label: for each id in colids a visitor label and a parking
    ''' label, then, after the loop, guest-login labels for all ids through PrintGuestLogin. Each
    ''' label gets its own print document with margins and printer name from My.Settings. Nothing or
    ''' an empty list returns at once without touching either collection; otherwise colids and
    ''' entries.Entries are cleared in the Finally block, and any exception is stored in
    ''' modGlobal.sLastError, logged and rethrown.
    ''' </summary>
    Public Sub PrintLabelsByIds(ByRef colids As List(Of String),
                                ByRef entries As Collections.EntryHolder,
                                ByRef bPrintVisitorLabel As Boolean,
                                ByRef bPrintCarLabel As Boolean,
                                ByRef bPrintGuestLabel As Boolean,
                                ByRef bPreview As Boolean)

        If colids Is Nothing Then
            Exit Sub
        End If

        If colids.Count < 1 Then
            Exit Sub
        End If

        ' The license is read once before printing; its GuestNet flag is what decides, after the
        ' loop, whether guest-login labels are printed. ValidateKey is tried on the LicenceKey
        ' and, if that throws, on the same object cast to License.
        Dim LicKey As LicenceKey = DataAccess.LicenseDAC.GetLicense
        If CObj(LicKey) IsNot Nothing Then
            Try
                LicKey.ValidateKey()
            Catch
                CType(LicKey, License).ValidateKey()
            End Try
        End If


        Try
            For Each sId As String In colids

                If bPrintVisitorLabel Then

                    ' Label kind 0 is used for the visitor layout; the parking branch below uses
                    ' kind 1 with its own margin and printer settings.
                    Dim pdVisitorLabel As New labelPrintDocument(0)
                    Dim pcVisitorLabel As New Drawing.Printing.StandardPrintController

                    ' Margins are stored as strings in My.Settings and parsed with Single.Parse
                    ' under the current culture, so "2.5" reads as 2.5 only where the decimal
                    ' separator is a dot; a value that does not parse throws FormatException,
                    ' which ends the whole run through the outer Catch and clears both
                    ' collections.
                    pdVisitorLabel.Left = Single.Parse(My.Settings.LabelLeftMarg)
                    pdVisitorLabel.Top = Single.Parse(My.Settings.LabelTopMarg)
                    ' sId is looked up as a key of entries.Entries, so the id list and the holder
                    ' have to be filled together with matching keys, as WannaPrint does.
                    pdVisitorLabel.Entry = entries.Entries.Item(sId)
                    ' LoadSettings is called afresh for every label document, once per visitor
                    ' label and once per parking label.
                    pdVisitorLabel.GuestHelp = DataAccess.GuestNetDAC.LoadSettings
                    ' An empty LabelPrinter setting leaves the document on its default printer;
                    ' any other value replaces the printer name.
                    If My.Settings.LabelPrinter <> "" Then pdVisitorLabel.PrinterSettings.PrinterName = My.Settings.LabelPrinter
                    ' StandardPrintController sends the pages to the printer without showing a
                    ' page-progress dialog.
                    pdVisitorLabel.PrintController = pcVisitorLabel

                    ' In preview mode the visitor label is printed only when the dialog returns OK
                    ' or Yes; the dialog is disposed before printing, which works because only its
                    ' result is used afterwards.
                    If bPreview = True Then
                        Dim vdlg As New PrintPreviewDialog
                        vdlg.Document = pdVisitorLabel
                        Dim retVal As System.Windows.Forms.DialogResult = vdlg.ShowDialog
                        vdlg.Dispose()
                        If retVal = DialogResult.OK Or retVal = DialogResult.Yes Then
                            pdVisitorLabel.Print()
                        Else
                            'Don't print it
                        End If
                    Else
                        'Print immidiatly
                        pdVisitorLabel.Print()
                    End If
                    ' Each label document is disposed before the next one is created, so only one
                    ' visitor document exists at a time.
                    pdVisitorLabel.Dispose()
                End If

                If bPrintCarLabel Then

                    ' Kind 1 selects the parking layout, placed with ParkingLeftMarg and
                    ' ParkingTopMarg and sent to ParkingPrinter when that setting is not empty.
                    Dim pdParkingLabel As New labelPrintDocument(1)
                    Dim pcCarLabel As New Drawing.Printing.StandardPrintController

                    pdParkingLabel.Left = Single.Parse(My.Settings.ParkingLeftMarg)
                    pdParkingLabel.Top = Single.Parse(My.Settings.ParkingTopMarg)
                    pdParkingLabel.GuestHelp = DataAccess.GuestNetDAC.LoadSettings
                    pdParkingLabel.Entry = entries.Entries.Item(sId)
                    If My.Settings.ParkingPrinter <> "" Then pdParkingLabel.PrinterSettings.PrinterName = My.Settings.ParkingPrinter
                    pdParkingLabel.PrintController = pcCarLabel

                    ' Unlike the visitor label, the parking preview accepts only OK as consent to
                    ' print; Yes prints nothing here.
                    If bPreview = True Then
                        Dim cdlg As New PrintPreviewDialog
                        cdlg.Document = pdParkingLabel
                        If cdlg.ShowDialog = DialogResult.OK Then
                            pdParkingLabel.Print()
                        End If
                        cdlg.Dispose()
                    Else
                        pdParkingLabel.Print()
                    End If
                    pdParkingLabel.Dispose()
                End If

                'Print guest login if selected.


            Next
            ' Guest-login labels follow all visitor and parking labels when the license has
            ' GuestNet and either the GuestNet settings have OwnPrintLabel set or the caller
            ' passed bPrintGuestLabel. This call has to stay before the Finally, since
            ' PrintGuestLogin reads the same ids and entries that the Finally clears;
            ' PrintGuestLogin clears them itself, so the Finally then finds them empty.
            Dim GHSett As Proxy.Types.GuestNetHP = DataAccess.GuestNetDAC.LoadSettings
            If (CType(LicKey, License).HasGuestNet And CType(GHSett, Proxy.Types.GuestNet).OwnPrintLabel) Or (CType(LicKey, License).HasGuestNet And bPrintGuestLabel = True) Then PrintGuestLogin(colids, entries, bPreview)

        Catch ex As Exception
            ' Nothing is shown to the user here; the message is kept in modGlobal.sLastError,
            ' logged and rethrown, so callers such as WannaPrint decide how to report it.
            modGlobal.sLastError = ex.Message
            'Log the error, but don't show it to the user.
            HandleError(ex.Message, 0, "modAppTools:PrintLabelsByIds()")
            Throw
        Finally
            ' Both collections are the caller's own objects and are emptied on success and failure
            ' alike; a caller that needs the ids afterwards has to copy them first.
            entries.Entries.Clear()
            colids.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Prints one guest-login label per id, carrying the entry's Username and Password, using the
    ''' visitor-label margins and printer. It is called from PrintLabelsByIds and can also be called
    ''' directly. Empty input returns without clearing anything; otherwise ids and entries are
    ''' cleared in the Finally, and errors are stored in modGlobal.sLastError, logged under the
    ''' PrintLabelsByIds tag and rethrown.
    ''' </summary>
    Public Sub PrintGuestLogin(ByRef colids As List(Of String),
                               ByRef entries As Collections.EntryHolder,
                               Optional ByRef bPreview As Boolean = False)

        If colids Is Nothing Then
            Exit Sub
        End If

        If colids.Count < 1 Then
            Exit Sub
        End If

        Try
            For Each sId As String In colids
                Dim pdGuestnetLabel As New guestnetPrintDocument
                Dim pcGuestnetLabel As New Drawing.Printing.StandardPrintController

                ' Reuses LabelLeftMarg, LabelTopMarg and LabelPrinter, so guest-login labels come
                ' out on the same printer and at the same offsets as visitor labels.
                pdGuestnetLabel.Left = Single.Parse(My.Settings.LabelLeftMarg)
                pdGuestnetLabel.Top = Single.Parse(My.Settings.LabelTopMarg)
                ' Each id has to be a key of entries.Entries; the entry is looked up twice, once
                ' for the user name and once for the password.
                pdGuestnetLabel.Username = entries.Entries.Item(sId).Username
                pdGuestnetLabel.Password = entries.Entries.Item(sId).Password
                If My.Settings.LabelPrinter <> "" Then pdGuestnetLabel.PrinterSettings.PrinterName = My.Settings.LabelPrinter
                pdGuestnetLabel.PrintController = pcGuestnetLabel

                ' Preview accepts OK or Yes, as for visitor labels; bPreview defaults to False,
                ' which prints directly.
                If bPreview = True Then
                    Dim vdlg As New PrintPreviewDialog
                    vdlg.Document = pdGuestnetLabel
                    Dim retVal As System.Windows.Forms.DialogResult = vdlg.ShowDialog
                    vdlg.Dispose()
                    If retVal = DialogResult.OK Or retVal = DialogResult.Yes Then
                        pdGuestnetLabel.Print()
                    Else
                        'Don't print it
                    End If
                Else
                    'Print immidiatly
                    pdGuestnetLabel.Print()
                End If
                ' Each document is disposed before the next id is handled.
                pdGuestnetLabel.Dispose()
            Next
        Catch ex As Exception
            modGlobal.sLastError = ex.Message
            'Log the error, but don't show it to the user.
            HandleError(ex.Message, 0, "modAppTools:PrintLabelsByIds()")
            Throw
        Finally
            entries.Entries.Clear()
            colids.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Asks whether to print labels for one entry and prints them at once without preview. The
    ''' question is asked only when My.Settings.WriteLabelManual is on and the entry's VisitStatus
    ''' is 1; otherwise nothing happens. The label choices are read from frmAskPrint's public flags
    ''' after it closes with OK, and PrintLabelsByIds receives a new one-entry list and holder, so
    ''' the clearing it does never touches lists owned by the caller.
    ''' </summary>
    Public Sub WannaPrint(ByRef e As Types.Entry)

        Dim lCol As List(Of String)
        Dim lEnts As Collections.EntryHolder
        Dim Ask As DialogResult

        Dim bPrintLabel As Boolean
        Dim bPrintCarLabel As Boolean

        Try

            lCol = New List(Of String)
            lEnts = New Collections.EntryHolder

            If My.Settings.WriteLabelManual Then

                If e.VisitStatus = 1 Then
                    ' frmAskPrint is used through its default instance, which keeps its state
                    ' between showings, so the don't-ask-again box is unchecked before each
                    ' question.
                    frmAskPrint.chkDontAskAgain.Checked = False
                    Ask = frmAskPrint.ShowDialog(MDIMain)
                    If Ask = DialogResult.OK Then
                        ' The holder and the id list receive the same key, which is how
                        ' PrintLabelsByIds finds the entry for each id.
                        lEnts.Entries.Add(e.Id, e)
                        lCol.Add(e.Id)
                        bPrintLabel = frmAskPrint.bPrintLabel
                        bPrintCarLabel = frmAskPrint.bPrintCarLabel
                        Dim bGprintGuestLabel As Boolean = frmAskPrint.bPrintGuestLabel
                        ' Labels printed from here are never previewed.
                        Dim bPreview As Boolean = False
                        PrintLabelsByIds(lCol, lEnts, bPrintLabel, bPrintCarLabel, bGprintGuestLabel, bPreview)
                    End If
                End If

            End If

        Catch ex As Exception
            ' Exceptions rethrown by PrintLabelsByIds end here: the ask form is hidden, then the
            ' error is shown with the method tag and logged, and nothing is rethrown.
            frmAskPrint.Hide()
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "modAppTools:WannaPrint()") & Environment.NewLine & ex.Message)
            HandleError(ex.Message, 0, "modAppTools:WannaPrint()")
        End Try

    End Sub

    ''' <summary>
    ''' Batch version: one question covers every entry in colEnt and, on OK, all of them get the
    ''' same label choices. Unlike the single-entry overload there is no VisitStatus check. The list
    ''' and holder are built before WriteLabelManual is tested, so with that setting off they are
    ''' built and nothing is printed. Nothing or an empty list returns at once.
    ''' </summary>
    Public Sub WannaPrint(ByRef colEnt As List(Of Types.Entry))

        Dim lCol As List(Of String)
        Dim lEnts As Collections.EntryHolder
        Dim Ask As DialogResult
        Dim bPrintLabel As Boolean
        Dim bPrintCarLabel As Boolean

        Try

            If colEnt Is Nothing Then
                Exit Sub
            End If
            If colEnt.Count < 1 Then
                Exit Sub
            End If

            lCol = New List(Of String)
            lEnts = New Collections.EntryHolder

            For Each e As Types.Entry In colEnt
                ' Each entry is keyed by its Id in the holder, and the id list keeps colEnt's
                ' order, which is the order the labels are printed in.
                lEnts.Entries.Add(e.Id, e)
                lCol.Add(e.Id)
            Next

            If My.Settings.WriteLabelManual Then
                ' The don't-ask-again box is reset through CheckState here, with the same effect
                ' as setting Checked to False in the single-entry overload.
                frmAskPrint.chkDontAskAgain.CheckState = CheckState.Unchecked
                Ask = frmAskPrint.ShowDialog(MDIMain)
                If Ask = DialogResult.OK Then
                    bPrintLabel = frmAskPrint.bPrintLabel
                    bPrintCarLabel = frmAskPrint.bPrintCarLabel
                    Dim bGprintGuestLabel As Boolean = frmAskPrint.bPrintGuestLabel
                    Dim bPreview As Boolean = False
                    PrintLabelsByIds(lCol, lEnts, bPrintLabel, bPrintCarLabel, bGprintGuestLabel, bPreview)
                End If
            End If

        Catch ex As Exception
            frmAskPrint.Hide()
            ' Errors are reported and logged under the WannaPrintMultiple tag, which sets them
            ' apart from the single-entry overload in the log.
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "modAppTools:WannaPrintMultiple()") & Environment.NewLine & ex.Message)
            HandleError(ex.Message, 0, "modAppTools:WannaPrintMultiple()")
        End Try

    End Sub

#End Region

#Region "Black Box"

    ''' <summary>
    ''' Persists My.Settings; returns True on success and False after logging any exception, leaving
    ''' it to the caller whether to tell the user.
    ''' </summary>
    Public Function SaveAppSettings() As Boolean
        'Save the settings for the future.
        Try
            My.Settings.Save()
            Return True
        Catch ex As Exception
            modError.HandleError(ex.Message, 0, "modAppTools:SaveAppSettings()")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves e through VisitsDAC.SaveEntry. A False result shows the save-error message with
    ''' VisitsDAC.LastError appended and returns False; an exception is only logged, also returns
    ''' False, and shows no message box.
    ''' </summary>
    Public Function AddEntry(ByRef e As Types.Entry, ByRef eh As Collections.EntryHolder) As Boolean

        Try
            If Not DataAccess.VisitsDAC.SaveEntry(e) Then
                MsgBox(PMSG(My.Resources.ERR_APP_DB_SAVEERROR, "") & Environment.NewLine & DataAccess.VisitsDAC.LastError)
                Return False
            End If
            Return True
        Catch ex As Exception
            modError.HandleError(ex.Message, 0, "modAppTools:AddEntry()")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Hands e to eh.SetEntry; a False result means the holder did not take the entry and is shown
    ''' to the user, while an exception is only logged; both cases return False.
    ''' </summary>
    Public Function ChangeEntry(ByRef sPath As String, ByRef e As Types.Entry, ByRef eh As Collections.EntryHolder) As Boolean

        'Check if our handler found the reference to the
        'Document, and updated it succesfully
        Try
            If Not eh.SetEntry(e) Then
                MsgBox(PMSG(My.Resources.ERR_APP_DIDNOTFINDELEMENT, ""))
                Return False
            End If
            Return True
        Catch ex As Exception
            modError.HandleError(ex.Message, 0, "modAppTools:ChangeEntry()")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Disables every control on MDIMain except its MdiClient, the area that hosts MDI child forms,
    ''' so open child windows stay usable while the rest of the main window is blocked.
    ''' UnLockApplication undoes this.
    ''' </summary>
    Public Sub LockApplication()

        Dim ctl As Control

        'Disable all other controls on the MDIMain
        For Each ctl In MDIMain.Controls
            ' The exact type is compared, so only a control whose type is MdiClient itself is left
            ' enabled.
            If ctl.GetType IsNot GetType(MdiClient) Then
                ctl.Enabled = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Enables every control on MDIMain, including any that were already disabled before
    ''' LockApplication ran, because no earlier state is stored.
    ''' </summary>
    Public Sub UnLockApplication()
        For I As Integer = 0 To MDIMain.Controls.Count - 1
            MDIMain.Controls.Item(I).Enabled = True
        Next

    End Sub

#End Region

#Region "SeekRelated"

    ''' <summary>
    ''' Builds a one-field search for strText. iCurField indexes fh.Fields, and the chosen field's
    ''' StoreIndex, not its position in fh.Fields, becomes Search.Field. Each call gets a new Guid
    ''' as Id and the fixed match mode 2.
    ''' </summary>
    Public Function BuildVisitorSearch(ByRef iCurField As Short, ByRef strText As String) As Types.Search


        Dim retVal As New Types.Search
        Dim fi As Types.Field
        Dim iMatchMode As Short = 2

        ' iCurField is used as given, with no range check, so it has to be a valid index into
        ' fh.Fields.
        fi = fh.Fields(iCurField)

        retVal.Id = Guid.NewGuid.ToString
        retVal.Field = fi.StoreIndex
        retVal.FieldValue = strText
        retVal.FieldMatchMode = iMatchMode

        Return retVal

    End Function

#End Region

#Region "Excel Store"
    ''' <summary>
    ''' Creates the export file at sFilepath and writes an empty page into it through
    ''' WriteEmptyPage. Returns an empty string on success and otherwise an error text: the no-path
    ''' message, the file-exists message when the file is present and bOwerwrite is False, or the
    ''' exception message after it has been shown and logged.
    ''' </summary>
    Public Function SaveToHtml(ByRef dg As DataGridView,
                          ByRef sFilepath As String,
                          Optional ByRef theEntries As Collections.EntryHolder = Nothing,
                          Optional ByRef bOwerwrite As Boolean = True,
                          Optional ByRef bSelected As Boolean = True) As String

        Dim ms As System.IO.FileStream

        Try

            'Check if we have a valid file path.
            If Trim(sFilepath) = "" Then
                ' Trim makes a path of only spaces count as empty.
                Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_NOFILEPATH, "")
            End If

            'Check if the file already exits.
            If System.IO.File.Exists(sFilepath) Then
                If bOwerwrite Then
                    ' Attributes are reset to Normal first because File.Delete fails on a
                    ' read-only file.
                    System.IO.File.SetAttributes(sFilepath, IO.FileAttributes.Normal)
                    System.IO.File.Delete(sFilepath)
                End If
            End If

            'Check again if the file doesn't exists.Overwrite
            'was probably false
            If System.IO.File.Exists(sFilepath) Then
                Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_FILEEXIST, sFilepath)
            End If



            'Write the sheet.


            System.IO.File.Create(sFilepath, 4096, IO.FileOptions.None).Close()
            ' File.Create followed by Close leaves an empty file so WriteEmptyPage gets a path
            ' that exists, with no stream still holding the file open while it writes.
            WriteEmptyPage(sFilepath)
            ms = System.IO.File.Open(sFilepath, IO.FileMode.Append)
            ms.Close()

            Return ""

        Catch Ex As Exception
            ' The message box still carries the SaveToExcel tag, while the log entry below uses
            ' SaveToHtml.
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "modAppTools:SaveToExcel()") & Environment.NewLine & Ex.Message, MsgBoxStyle.OkOnly, "modAppTools:SaveToExcel()")
            HandleError(Ex.Message, 0, "SaveToHtml()")
            Return Ex.Message
        End Try

    End Function
#End Region

#Region "Excel2010 Store"

    ''' <summary>
    ''' Builds a DataSet holding one table, VisitInfo, for the DataSet-based Excel writer. Columns
    ''' are the in-use fields of fh.Fields in their order, named by Field.Name, then in time, out
    ''' time, group and company. Rows come from the grid's selected rows, from every grid row, or,
    ''' when dg is Nothing and bSelected is False, from theEntries.EntryList by index; grid rows are
    ''' matched to entries through their Id cell.
    ''' </summary>
    Public Function CreatePrintableDS(ByRef dg As DataGridView, ByRef theEntries As Collections.EntryHolder, bSelected As Boolean) As System.Data.DataSet
        'Prepare a temporary sheet we can write the entrycollection into
        Dim ds As New System.Data.DataSet
        Dim dt As New DataTable("VisitInfo")
        Dim excelCol, intimeCol, outtimeCol, groupCol, companyCol1, companyCol As DataColumn
        Dim bCreateCompany2 As Boolean = False

        Dim currLang As Integer = 0
        ' The mapping from FieldMapDAC.LoadIndex is applied before fh.Fields is read, so the
        ' columns follow the stored field setup at export time.
        fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex())
        Dim I, J As Integer

        For I = 0 To fh.Fields.Count - 1
            If fh.Fields(I).IsInUse Then

                ' A field whose name equals the company caption would clash with the fixed company
                ' column, and a DataTable does not accept two columns of the same name; this flag
                ' makes the fixed column take the caption with "1" appended instead.
                If fh.Fields(I).Name = PMSG(My.Resources.STATIC_COMPANY, "") Then
                    bCreateCompany2 = True
                End If
                excelCol = New DataColumn(fh.Fields(I).Name)
                dt.Columns.Add(excelCol)
            End If
        Next

        intimeCol = New DataColumn(PMSG(My.Resources.STATIC_INTIME, ""))
        dt.Columns.Add(intimeCol)
        outtimeCol = New DataColumn(PMSG(My.Resources.STATIC_OUTTIME, ""))
        dt.Columns.Add(outtimeCol)
        groupCol = New DataColumn(PMSG(My.Resources.STATIC_GROUP, ""))
        dt.Columns.Add(groupCol)
        If bCreateCompany2 Then
            ' Example: with a field named like the company caption, the table holds that field's
            ' column and a second column named caption & "1" whose Caption shows the plain text,
            ' so the two differ by name but read alike.
            companyCol1 = New DataColumn(PMSG(My.Resources.STATIC_COMPANY, "") & "1")
            companyCol1.Caption = PMSG(My.Resources.STATIC_COMPANY, "")
            dt.Columns.Add(companyCol1)
        Else
            companyCol = New DataColumn(PMSG(My.Resources.STATIC_COMPANY, ""))
            dt.Columns.Add(companyCol)
        End If

        Try
            ' Mode 1 exports only dg.SelectedRows, so dg must be set whenever bSelected is True.
            If bSelected Then
                'This adds the selected items to the dt collection.
                For I = 0 To dg.SelectedRows.Count - 1
                    'Add a new row to the data table.
                    Dim DtNewRow As DataRow
                    DtNewRow = dt.NewRow()
                    J = 0
                    For currLang = 0 To fh.Fields.Count - 1
                        If fh.Fields(currLang).IsInUse Then
                            ' StoreIndex picks which of Value1 to Value16 fills the column; a
                            ' StoreIndex outside 1 to 16 matches no Case and leaves that cell
                            ' DBNull.
                            Select Case fh.Fields(currLang).StoreIndex
                                Case 1
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value1
                                Case 2
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value2
                                Case 3
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value3
                                Case 4
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value4
                                Case 5
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value5
                                Case 6
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value6
                                Case 7
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value7
                                Case 8
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value8
                                Case 9
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value9
                                Case 10
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value10
                                Case 11
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value11
                                Case 12
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value12
                                Case 13
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value13
                                Case 14
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value14
                                Case 15
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value15
                                Case 16
                                    DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).Value16
                            End Select
                            J = J + 1
                        End If
                    Next
                    ' An InDate equal to #12:00:00 AM#, which VB reads as Date.MinValue, the unset
                    ' Date, becomes an empty string; any other value is stored as the date itself.
                    ' IIf evaluates both branches, so the entry is looked up in the holder on both
                    ' paths.
                    DtNewRow.Item(PMSG(My.Resources.STATIC_INTIME, "")) = IIf(CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).InDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).InDate)
                    DtNewRow.Item(PMSG(My.Resources.STATIC_OUTTIME, "")) = IIf(CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).OutDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).OutDate)
                    DtNewRow.Item(PMSG(My.Resources.STATIC_GROUP, "")) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).GroupId
                    ' The company name goes into whichever company column was created above;
                    ' DataRow.Item with a name the table lacks throws, so these names must match
                    ' the column setup exactly.
                    If bCreateCompany2 Then

                        DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "") & "1") = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name
                    Else

                        DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "")) = CType(theEntries.Entries.Item(dg.SelectedRows(I).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name
                    End If
                    ' The row is added only after every cell is filled; an exception part-way
                    ' leaves it out and ends the method through the rethrow below.
                    dt.Rows.Add(DtNewRow)
                Next
            Else
                'The whole collection gets saved
                'only .selected vairable has to change.

                If dg Is Nothing Then
                    'The whole collection gets saved
                    'only .selected vairable has to change.
                    For I = 0 To theEntries.Count - 1
                        'Add a new row to the data table.
                        Dim DtNewRow As DataRow
                        ' Mode 2: with no grid, entries are read by position from EntryList up to
                        ' theEntries.Count - 1, so Count and EntryList have to describe the same
                        ' entries.
                        DtNewRow = dt.NewRow()
                        J = 0
                        For currLang = 0 To fh.Fields.Count - 1
                            If fh.Fields(currLang).IsInUse Then
                                Select Case fh.Fields(currLang).StoreIndex
                                    Case 1
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value1
                                    Case 2
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value2
                                    Case 3
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value3
                                    Case 4
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value4
                                    Case 5
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value5
                                    Case 6
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value6
                                    Case 7
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value7
                                    Case 8
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value8
                                    Case 9
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value9
                                    Case 10
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value10
                                    Case 11
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value11
                                    Case 12
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value12
                                    Case 13
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value13
                                    Case 14
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value14
                                    Case 15
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value15
                                    Case 16
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.EntryList.Item(I), Types.Entry).Value16
                                End Select
                                J = J + 1
                            End If
                        Next
                        DtNewRow.Item(PMSG(My.Resources.STATIC_INTIME, "")) = IIf(CType(theEntries.EntryList.Item(I), Types.Entry).InDate = #12:00:00 AM#, "", CType(theEntries.EntryList.Item(I), Types.Entry).InDate)
                        DtNewRow.Item(PMSG(My.Resources.STATIC_OUTTIME, "")) = IIf(CType(theEntries.EntryList.Item(I), Types.Entry).OutDate = #12:00:00 AM#, "", CType(theEntries.EntryList.Item(I), Types.Entry).OutDate)
                        DtNewRow.Item(PMSG(My.Resources.STATIC_GROUP, "")) = CType(theEntries.EntryList.Item(I), Types.Entry).GroupId
                        ' In this mode an exception while reading the company name is swallowed
                        ' and leaves that cell DBNull; in the grid modes the same exception
                        ' reaches the outer Catch and is rethrown.
                        Try
                            If bCreateCompany2 Then
                                DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "") & "1") = CType(theEntries.EntryList.Item(I), Types.Entry).VisitCompany.Name
                            Else
                                DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "")) = CType(theEntries.EntryList.Item(I), Types.Entry).VisitCompany.Name
                            End If
                        Catch ex As Exception

                        End Try

                        dt.Rows.Add(DtNewRow)
                    Next
                Else
                    ' Mode 3: every row of dg is exported whether selected or not, each looked up
                    ' through its Id cell.
                    For I = 0 To dg.Rows.Count - 1
                        'Add a new row to the data table.
                        Dim DtNewRow As DataRow
                        DtNewRow = dt.NewRow()
                        J = 0
                        For currLang = 0 To fh.Fields.Count - 1
                            If fh.Fields(currLang).IsInUse Then
                                Select Case fh.Fields(currLang).StoreIndex
                                    Case 1
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value1
                                    Case 2
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value2
                                    Case 3
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value3
                                    Case 4
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value4
                                    Case 5
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value5
                                    Case 6
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value6
                                    Case 7
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value7
                                    Case 8
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value8
                                    Case 9
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value9
                                    Case 10
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value10
                                    Case 11
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value11
                                    Case 12
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value12
                                    Case 13
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value13
                                    Case 14
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value14
                                    Case 15
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value15
                                    Case 16
                                        DtNewRow.Item(fh.Fields(currLang).Name) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).Value16
                                End Select
                                J = J + 1
                            End If
                        Next
                        DtNewRow.Item(PMSG(My.Resources.STATIC_INTIME, "")) = IIf(CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).InDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).InDate)
                        DtNewRow.Item(PMSG(My.Resources.STATIC_OUTTIME, "")) = IIf(CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).OutDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).OutDate)
                        DtNewRow.Item(PMSG(My.Resources.STATIC_GROUP, "")) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).GroupId
                        If bCreateCompany2 Then
                            DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "") & "1") = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name
                        Else
                            DtNewRow.Item(PMSG(My.Resources.STATIC_COMPANY, "")) = CType(theEntries.Entries.Item(dg.Rows(I).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name
                        End If
                        dt.Rows.Add(DtNewRow)
                    Next
                End If

            End If


        Catch ex As Exception
            ' Rethrown unchanged; the SaveToExcel overloads call this inside their own Try, where
            ' the error is logged and its message returned.
            Throw
        End Try
        ' The table joins the set only once every row has been built.
        ds.Tables.Add(dt)

        Return ds
    End Function

    ''' <summary>
    ''' Writes a DataSet to sFilepath through Excel2010.ExcelFile.CreateExcelDocument. Returns an
    ''' empty string on success or, after logging, the exception message passed through PMSG.
    ''' </summary>
    Public Function SaveToExcel(ds As System.Data.DataSet, sFilepath As String)
        Try
            Excel2010.ExcelFile.CreateExcelDocument(ds, sFilepath)
            Return ""
        Catch Ex As Exception
            HandleError(Ex.Message, 0, "modAppTools:SaveToExcel()")
            Return PMSG(Ex.Message, "")
        End Try
    End Function

    ''' <summary>
    ''' Exports entries shown in dg to a spreadsheet file and picks the writer by extension: none,
    ''' with ".xlsx" appended, or ".xlsx" use CreatePrintableDS and the DataSet writer; any other
    ''' extension uses the cell-by-cell ExcelFile writer with its own overwrite check. bSelected
    ''' picks selected or all rows, and with dg Nothing and bSelected False all of theEntries is
    ''' written. Returns an empty string on success, otherwise a message, logging exceptions and
    ''' returning their text.
    ''' </summary>
    Public Function SaveToExcel(ByRef dg As DataGridView,
                        ByRef sFilepath As String,
                        Optional ByRef theEntries As Collections.EntryHolder = Nothing,
                        Optional ByRef bOwerwrite As Boolean = True,
                        Optional ByRef bSelected As Boolean = True) As String

        Dim FI As IO.FileInfo
        Dim curRow As Integer
        Dim curCol As Integer
        Dim curLang As Short

        Dim xlW As ExcelFile

        Try

            'Check if we have a valid file path.
            FI = New IO.FileInfo(sFilepath)

            If Trim(sFilepath) = "" Then
                Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_NOFILEPATH, "")
            End If

            ' FI.Extension includes the dot: "visits" has no extension and is written as
            ' "visits.xlsx" at its full path, while "visits.xls" takes the Case Else writer.
            Select Case FI.Extension
                Case ""

                    'No file extension given, add 2007 extension.
                    FI = New IO.FileInfo(sFilepath + ".xlsx")
                    Dim ds As New System.Data.DataSet

                    ds = CreatePrintableDS(dg, theEntries, bSelected)
                    ' The extended path built above is used to write the file.
                    Return SaveToExcel(ds, FI.FullName)

                ' The ".xlsx" route does not check for an existing file; bOwerwrite is consulted
                ' only in the Case Else branch.
                Case ".xlsx"

                    Dim ds2010 As New System.Data.DataSet

                    ds2010 = CreatePrintableDS(dg, theEntries, bSelected)
                    Return SaveToExcel(ds2010, sFilepath)
                    'Exit writing the file to Excel 2003 and use Excel 2010 methods.

                Case Else

                    'Check if the file already exits.
                    If System.IO.File.Exists(sFilepath) Then
                        If bOwerwrite Then
                            System.IO.File.SetAttributes(sFilepath, IO.FileAttributes.Normal)
                            System.IO.File.Delete(sFilepath)
                        End If
                    End If

                    'Check again if the file doesn't exists.Overwrite
                    'was probably false
                    If System.IO.File.Exists(sFilepath) Then
                        Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_FILEEXIST, sFilepath)
                    End If

                    'Write the sheet.
                    xlW = New ExcelFile
                    'Write the headers

                    curRow = 0
                    curCol = 0
                    curLang = 0

                    ' CreateFile returning 0 means the file was created; any other value returns
                    ' the create-error message without writing anything.
                    If xlW.CreateFile(sFilepath) = 0 Then
                        Try
                            ' The mapping is reloaded before the headers are written, so headers
                            ' and data rows use the same field set.
                            fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex())

                            ' Headers go in row 1, with curRow serving as the column counter: with
                            ' three in-use fields the names fill columns 1 to 3, then in time, out
                            ' time, group and company fill columns 4 to 7 at curRow + 1 to curRow
                            ' + 4.
                            For curLang = 0 To fh.Fields.Count - 1
                                If fh.Fields(curLang).IsInUse Then
                                    xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 1, fh.Fields(curLang).Name, Nothing)
                                    curRow = curRow + 1
                                End If
                            Next

                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 1, PMSG(My.Resources.STATIC_INTIME, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 2, PMSG(My.Resources.STATIC_OUTTIME, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 3, PMSG(My.Resources.STATIC_GROUP, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 4, PMSG(My.Resources.STATIC_COMPANY, ""), Nothing)

                            If bSelected Then
                                ' curRow is reused as the data row index from 0, so the first data
                                ' row lands in sheet row 2 under the headers; curCol restarts at 0
                                ' for each row.
                                For curRow = 0 To dg.SelectedRows.Count - 1
                                    curCol = 0
                                    For curLang = 0 To fh.Fields.Count - 1
                                        If fh.Fields(curLang).IsInUse Then
                                            ' curCol advances for every in-use field, even one
                                            ' whose StoreIndex is outside 1 to 16, so such a field
                                            ' leaves a blank cell and the later cells stay under
                                            ' their headers.
                                            Select Case fh.Fields(curLang).StoreIndex

                                                Case 1
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value1, Nothing)
                                                    End With
                                                Case 2
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value2, Nothing)
                                                    End With
                                                Case 3
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value3, Nothing)
                                                    End With
                                                Case 4
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value4, Nothing)
                                                    End With
                                                Case 5
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value5, Nothing)
                                                    End With
                                                Case 6
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value6, Nothing)
                                                    End With
                                                Case 7
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value7, Nothing)
                                                    End With
                                                Case 8
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value8, Nothing)
                                                    End With
                                                Case 9
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value9, Nothing)
                                                    End With

                                                Case 10
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value10, Nothing)
                                                    End With
                                                Case 11
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value11, Nothing)
                                                    End With
                                                Case 12
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value12, Nothing)
                                                    End With
                                                Case 13
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value13, Nothing)
                                                    End With
                                                Case 14
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value14, Nothing)
                                                    End With
                                                Case 15
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value15, Nothing)
                                                    End With
                                                Case 16
                                                    With theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value)
                                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value16, Nothing)
                                                    End With
                                            End Select
                                            curCol = curCol + 1
                                        End If
                                    Next
                                    ' The four fixed cells follow the last field cell at curCol +
                                    ' 1 to curCol + 4, matching the header layout; an unset InDate
                                    ' or OutDate (Date.MinValue) is written as an empty string.
                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, IIf(CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).InDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).InDate), Nothing)
                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 2, IIf(CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).OutDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).OutDate), Nothing)
                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 3, CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).GroupId, Nothing)
                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 4, CType(theEntries.Entries.Item(dg.SelectedRows(curRow).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name, Nothing)

                                Next
                            Else
                                ' With no grid the whole holder is written from EntryList by
                                ' index, and the company cell is guarded so a failure there skips
                                ' only that cell.
                                If dg Is Nothing Then
                                    For curRow = 0 To theEntries.Count - 1
                                        curCol = 0
                                        For curLang = 0 To fh.Fields.Count - 1
                                            If fh.Fields(curLang).IsInUse Then
                                                Select Case fh.Fields(curLang).StoreIndex

                                                    Case 1
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value1, Nothing)
                                                        End With
                                                    Case 2
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value2, Nothing)
                                                        End With
                                                    Case 3
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value3, Nothing)
                                                        End With
                                                    Case 4
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value4, Nothing)
                                                        End With
                                                    Case 5
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value5, Nothing)
                                                        End With
                                                    Case 6
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value6, Nothing)
                                                        End With
                                                    Case 7
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value7, Nothing)
                                                        End With
                                                    Case 8
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value8, Nothing)
                                                        End With
                                                    Case 9
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value9, Nothing)
                                                        End With

                                                    Case 10
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value10, Nothing)
                                                        End With
                                                    Case 11
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value11, Nothing)
                                                        End With
                                                    Case 12
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value12, Nothing)
                                                        End With
                                                    Case 13
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value13, Nothing)
                                                        End With
                                                    Case 14
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value14, Nothing)
                                                        End With
                                                    Case 15
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value15, Nothing)
                                                        End With
                                                    Case 16
                                                        With theEntries.EntryList.Item(curRow)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value16, Nothing)
                                                        End With
                                                End Select
                                                curCol = curCol + 1
                                            End If
                                        Next
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, IIf(theEntries.EntryList.Item(curRow).InDate = #12:00:00 AM#, "", theEntries.EntryList.Item(curRow).InDate), Nothing)
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 2, IIf(theEntries.EntryList.Item(curRow).OutDate = #12:00:00 AM#, "", theEntries.EntryList.Item(curRow).OutDate), Nothing)
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 3, theEntries.EntryList.Item(curRow).GroupId, Nothing)

                                        Try
                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 4, theEntries.EntryList.Item(curRow).VisitCompany.Name, Nothing)
                                        Catch ex As Exception

                                        End Try
                                    Next
                                Else
                                    ' Every grid row is written, selected or not, each looked up
                                    ' through its Id cell.
                                    For curRow = 0 To dg.Rows.Count - 1
                                        curCol = 0
                                        For curLang = 0 To fh.Fields.Count - 1
                                            If fh.Fields(curLang).IsInUse Then
                                                Select Case fh.Fields(curLang).StoreIndex

                                                    Case 1
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value1, Nothing)
                                                        End With
                                                    Case 2
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value2, Nothing)
                                                        End With
                                                    Case 3
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value3, Nothing)
                                                        End With
                                                    Case 4
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value4, Nothing)
                                                        End With
                                                    Case 5
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value5, Nothing)
                                                        End With
                                                    Case 6
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value6, Nothing)
                                                        End With
                                                    Case 7
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value7, Nothing)
                                                        End With
                                                    Case 8
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value8, Nothing)
                                                        End With
                                                    Case 9
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value9, Nothing)
                                                        End With

                                                    Case 10
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value10, Nothing)
                                                        End With
                                                    Case 11
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value11, Nothing)
                                                        End With
                                                    Case 12
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value12, Nothing)
                                                        End With
                                                    Case 13
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value13, Nothing)
                                                        End With
                                                    Case 14
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value14, Nothing)
                                                        End With
                                                    Case 15
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value15, Nothing)
                                                        End With
                                                    Case 16
                                                        With theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value)
                                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value16, Nothing)
                                                        End With
                                                End Select
                                                curCol = curCol + 1
                                            End If
                                        Next
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, IIf(CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).InDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).InDate), Nothing)
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 2, IIf(CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).OutDate = #12:00:00 AM#, "", CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).OutDate), Nothing)
                                        xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 3, CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).GroupId, Nothing)

                                        Try
                                            xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 4, CType(theEntries.Entries.Item(dg.Rows(curRow).Cells.Item("Id").Value), Types.Entry).VisitCompany.Name, Nothing)
                                        Catch ex As Exception

                                        End Try
                                    Next
                                End If

                            End If

                        Catch Ex As Exception
                            ' The file is closed before the rethrow so it is not left open; the
                            ' outer Catch then logs the error and returns its message.
                            xlW.CloseFile()
                            Throw
                        End Try

                    Else
                        Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_CREATEERROR, "")
                    End If

                    ' Close workbooks.
                    xlW.CloseFile()
                    ' An empty string after the file is closed signals success, as in the other
                    ' export paths.
                    Return ""
            End Select


        Catch Ex As Exception
            HandleError(Ex.Message, 0, "modAppTools:SaveToExcel()")
            Return Ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Exports every entry in theEntries without a grid. Empty or ".xlsx" extensions build the
    ''' DataSet from theEntries.EntryList by index; other extensions write cells from
    ''' theEntries.Entries.Values in that collection's enumeration order, using the same header
    ''' layout as the grid overload. bSelected has no effect on which entries are written. Returns
    ''' an empty string on success, otherwise a message.
    ''' </summary>
    Public Function SaveToExcel(ByRef sFilepath As String,
                       ByRef theEntries As Collections.EntryHolder,
                       Optional ByRef bOwerwrite As Boolean = True,
                       Optional ByRef bSelected As Boolean = True) As String 'Don't care if someone selects single or more, we need ALL.

        Dim FI As IO.FileInfo
        Dim curRow As Integer
        Dim curCol As Integer
        Dim curLang As Short

        Dim xlW As ExcelFile

        Try

            'Check if we have a valid file path.
            FI = New IO.FileInfo(sFilepath)

            If Trim(sFilepath) = "" Then
                Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_NOFILEPATH, "")
            End If

            ' As in the grid overload, an empty extension or ".xlsx" goes through
            ' CreatePrintableDS and the DataSet writer, which is always asked for all entries.
            Select Case FI.Extension
                Case ""

                    'No file extension given, add 2007 extension.
                    FI = New IO.FileInfo(sFilepath + ".xlsx")
                    Dim ds As New System.Data.DataSet

                    ' Passing Nothing and False selects CreatePrintableDS's no-grid mode, which
                    ' reads theEntries.EntryList.
                    ds = CreatePrintableDS(Nothing, theEntries, False)
                    Return SaveToExcel(ds, sFilepath)

                Case ".xlsx"

                    Dim ds2010 As New System.Data.DataSet
                    ds2010 = CreatePrintableDS(Nothing, theEntries, False)
                    Return SaveToExcel(ds2010, sFilepath)
                    'Exit writing the file to Excel 2003 and use Excel 2010 methods.

                Case Else

                    'Check if the file already exits.
                    If System.IO.File.Exists(sFilepath) Then
                        ' Only this branch honours bOwerwrite; a read-only file is first set back
                        ' to Normal so File.Delete can remove it.
                        If bOwerwrite Then
                            System.IO.File.SetAttributes(sFilepath, IO.FileAttributes.Normal)
                            System.IO.File.Delete(sFilepath)
                        End If
                    End If

                    'Check again if the file doesn't exists.Overwrite
                    'was probably false
                    If System.IO.File.Exists(sFilepath) Then
                        Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_FILEEXIST, sFilepath)
                    End If

                    'Write the sheet.
                    xlW = New ExcelFile
                    'Write the headers

                    curRow = 0
                    curCol = 0
                    curLang = 0

                    ' As in the grid overload, a non-zero result from CreateFile returns the
                    ' create-error message with nothing written.
                    If xlW.CreateFile(sFilepath) = 0 Then
                        Try
                            fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex())

                            For curLang = 0 To fh.Fields.Count - 1
                                If fh.Fields(curLang).IsInUse Then
                                    xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 1, fh.Fields(curLang).Name, Nothing)
                                    curRow = curRow + 1
                                End If
                            Next

                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 1, PMSG(My.Resources.STATIC_INTIME, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 2, PMSG(My.Resources.STATIC_OUTTIME, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 3, PMSG(My.Resources.STATIC_GROUP, ""), Nothing)
                            xlW.WriteValue(ValueTypes.None, CellFont.DColName_ID1, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, 1, curRow + 4, PMSG(My.Resources.STATIC_COMPANY, ""), Nothing)

                            ' Header writing used curRow as a column counter, so it is reset to 0
                            ' here before it becomes the data row index.
                            curRow = 0

                            For Each e As Types.Entry In theEntries.Entries.Values
                                curCol = 0
                                For curLang = 0 To fh.Fields.Count - 1
                                    If fh.Fields(curLang).IsInUse Then
                                        Select Case fh.Fields(curLang).StoreIndex

                                            Case 1
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value1, Nothing)
                                                End With
                                            Case 2
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value2, Nothing)
                                                End With
                                            Case 3
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value3, Nothing)
                                                End With
                                            Case 4
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value4, Nothing)
                                                End With
                                            Case 5
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value5, Nothing)
                                                End With
                                            Case 6
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value6, Nothing)
                                                End With
                                            Case 7
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value7, Nothing)
                                                End With
                                            Case 8
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value8, Nothing)
                                                End With
                                            Case 9
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value9, Nothing)
                                                End With

                                            Case 10
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value10, Nothing)
                                                End With
                                            Case 11
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value11, Nothing)
                                                End With
                                            Case 12
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value12, Nothing)
                                                End With
                                            Case 13
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value13, Nothing)
                                                End With
                                            Case 14
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value14, Nothing)
                                                End With
                                            Case 15
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value15, Nothing)
                                                End With
                                            Case 16
                                                With e
                                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, .Value16, Nothing)
                                                End With
                                        End Select
                                        curCol = curCol + 1
                                    End If
                                Next
                                ' An unset InDate or OutDate (Date.MinValue) becomes an empty
                                ' cell; the fixed cells sit at curCol + 1 to curCol + 4, under
                                ' their headers.
                                xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 1, IIf(e.InDate = #12:00:00 AM#, "", e.InDate), Nothing)
                                xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 2, IIf(e.OutDate = #12:00:00 AM#, "", e.OutDate), Nothing)
                                xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 3, e.GroupId, Nothing)

                                ' A failure reading the company name skips only that cell and the
                                ' export goes on with the next entry.
                                Try
                                    xlW.WriteValue(ValueTypes.None, CellFont.none, CellAlignment.dHorAllign_Left, CellHiddenLocked.None, curRow + 2, curCol + 4, e.VisitCompany.Name, Nothing)
                                Catch ex As Exception

                                End Try
                                ' With For Each there is no loop index, so the row counter is
                                ' advanced by hand once per entry.
                                curRow = curRow + 1
                            Next

                        Catch
                            xlW.CloseFile()
                            Throw
                        End Try

                    Else
                        Return PMSG(My.Resources.ERR_APP_EXPORTTOEXEL_CREATEERROR, "")
                    End If

                    ' Close workbooks.
                    xlW.CloseFile()
                    Return ""
            End Select


        Catch Ex As Exception
            HandleError(Ex.Message, 0, "modAppTools:SaveToExcel()")
            Return Ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns the sheet read by Excel2010.ExcelFile.ReadAsDataTable, or Nothing after logging when
    ''' reading throws; callers must check for Nothing before use.
    ''' </summary>
    Public Function ReadFromExcel(path As String) As System.Data.DataTable

        Try

            Return Excel2010.ExcelFile.ReadAsDataTable(path)

        Catch ex As Exception
            HandleError(ex.Message, 0, "modAppTools:ReadFromExcel()")
            Return Nothing
        End Try

    End Function

#End Region

#Region "Global Functions"

    ''' <summary>
    ''' Returns the highest Version in the DBVersion table, or 0 when the query fails for any
    ''' reason. An empty table also gives 0: MAX over no rows is NULL, ExecuteScalar returns DBNull,
    ''' CInt of DBNull throws, and the general Catch turns that into 0. A result of 0 therefore
    ''' cannot be told apart from a stored version 0. The connection from
    ''' ConnectionManager.GetConnection is closed in the Finally.
    ''' </summary>
    Function CheckVersion() As Integer
        Dim cmd As New System.Data.SqlClient.SqlCommand

        Try

            cmd.Connection = DataAccess.ConnectionManager.GetConnection
            cmd.CommandText = "Select MAX(Version) from DBVersion"
            Dim i As Integer = CInt(cmd.ExecuteScalar)
            Return i

        Catch ee As SqlException
            ' SQL errors pass their ErrorCode and an extra argument 1 to HandleError; other errors
            ' are logged with code 0.
            HandleError(ee.Message, ee.ErrorCode, "CheckVersion()", 1)
            Return 0
        Catch ex As Exception
            HandleError(ex.Message, 0, "CheckVersion()")
            Return 0
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Turns a stored date string into display text under the current culture: the culture's short
    ''' date, followed by " HH:mm" when the time is not midnight. bDateOnly returns only the date
    ''' and takes precedence over bTimeOnly, which returns only the time part, empty for midnight.
    ''' Empty input and "00:00:00" give an empty string. On a parse failure the error goes to
    ''' HandleError and the input, possibly already reformatted, is returned.
    ''' </summary>
    Public Function FormatDate(ByRef sDate As String, Optional ByRef bDateOnly As Boolean = False, Optional ByRef bTimeOnly As Boolean = False) As String
        Dim info As Globalization.DateTimeFormatInfo
        Dim sD As String
        Dim sT As String
        Try
            ' "00:00:00" is what ConvertDateTimeInput returns for empty input, so an empty entry
            ' comes back here as empty display text.
            If sDate = "" Then
                Return ""
            ElseIf sDate = "00:00:00" Then
                Return ""
            End If
            info = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            ' Compact digit forms get slashes: six characters AABBCC become AA/BB/CC and eight
            ' characters AABBCCCC become AA/BB/CCCC. Only the length and the absence of "/", " "
            ' and "." are tested, so any six or eight such characters are split. sDate is ByRef,
            ' so the caller's variable receives the slashed form.
            If Len(sDate) = 6 And InStr(sDate, "/") = 0 And InStr(sDate, " ") = 0 And InStr(sDate, ".") = 0 Then
                sDate = Mid(sDate, 1, 2) & "/" & Mid(sDate, 3, 2) & "/" & Mid(sDate, 5, 2)
            ElseIf Len(sDate) = 8 And InStr(sDate, "/") = 0 And InStr(sDate, " ") = 0 And InStr(sDate, ".") = 0 Then
                sDate = Mid(sDate, 1, 2) & "/" & Mid(sDate, 3, 2) & "/" & Mid(sDate, 5, 4)
            End If

            ' Only when the parsed time is not midnight is a time part built, formatted as hours
            ' and minutes.
            If TimeValue(DateTime.Parse(sDate, info)) <> "00:00:00" Then
                sT = " " & DateTime.Parse(sDate, info).ToString("HH:mm", info)
            Else
                sT = ""
            End If
            ' Assigning the Date to the String sD converts it under the current culture, and VB
            ' leaves out the time part of a midnight value, so sD holds the date alone.
            If DateTime.Parse(sDate, info).Year = Year(Now) Then
                sD = DateTime.Parse(sDate, info).Date
            Else
                sD = DateTime.Parse(sDate, info).Date
            End If

            If bDateOnly Then
                Return sD
            ElseIf bTimeOnly Then
                Return sT
            Else
                Return sD & sT
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "FormatDate()", 0, True)

            Return sDate
        End Try
    End Function

    ''' <summary>
    ''' Normalises typed date input: empty becomes "00:00:00"; a five-character time with a colon in
    ''' third place, such as "14:30", gets today's day/month/year in front without leading zeros,
    ''' e.g. day 5 of month 3 gives "5/3/YYYY 14:30"; six- or eight-character compact dates get
    ''' slashes as in FormatDate; anything else is returned unchanged. The day/month order of the
    ''' prefix is fixed here whatever the culture.
    ''' </summary>
    Public Function ConvertDateTimeInput(ByRef sDateTime As String) As String
        Try
            If sDateTime = "" Then
                Return "00:00:00"
            ElseIf Mid(sDateTime, 3, 1) = ":" And Len(sDateTime) = 5 Then
                'The shortest version, time only
                Return Now.Day & "/" & Now.Month & "/" & Now.Year & " " & sDateTime
            ElseIf Len(sDateTime) = 6 And InStr(sDateTime, "/") = 0 And InStr(sDateTime, " ") = 0 And InStr(sDateTime, ".") = 0 Then
                Return Mid(sDateTime, 1, 2) & "/" & Mid(sDateTime, 3, 2) & "/" & Mid(sDateTime, 5, 2)
            ElseIf Len(sDateTime) = 8 And InStr(sDateTime, "/") = 0 And InStr(sDateTime, " ") = 0 And InStr(sDateTime, ".") = 0 Then
                Return Mid(sDateTime, 1, 2) & "/" & Mid(sDateTime, 3, 2) & "/" & Mid(sDateTime, 5, 4)
            Else
                Return sDateTime
            End If

        Catch ex As Exception
            HandleError(ex.Message, 0, "ConvertDateTimeInput()")
            Return sDateTime

        End Try
    End Function
    ''' <summary>
    ''' Replaces each digit d with 9 - d and each "-" with a space, leaving other characters alone;
    ''' for example "12-90" becomes "87 09". Number is ByVal, so the Mid$ assignments change only
    ''' the local copy.
    ''' </summary>
    Private Function InvNumber(ByVal Number As String) As String

        ' Static keeps i between calls, but the For loop starts it at 1 every time, so no state
        ' carries over from one call to the next.
        Static i As Short

        For i = 1 To Number.Length
            Select Case Mid$(Number, i, 1)
                Case "-"
                    Mid$(Number, i, 1) = " "
                Case "0"
                    Mid$(Number, i, 1) = "9"
                Case "1"
                    Mid$(Number, i, 1) = "8"
                Case "2"
                    Mid$(Number, i, 1) = "7"
                Case "3"
                    Mid$(Number, i, 1) = "6"
                Case "4"
                    Mid$(Number, i, 1) = "5"
                Case "5"
                    Mid$(Number, i, 1) = "4"
                Case "6"
                    Mid$(Number, i, 1) = "3"
                Case "7"
                    Mid$(Number, i, 1) = "2"
                Case "8"
                    Mid$(Number, i, 1) = "1"
                Case "9"
                    Mid$(Number, i, 1) = "0"
            End Select
        Next
        Return Number
    End Function

    'Play different type of sounds.
    Public Sub PlayInternalSoundOk()
        ' Two beeps 50 ms apart mark success; Sleep blocks the calling thread, so on the UI thread
        ' the window does not respond for that time.
        Beep()
        Threading.Thread.Sleep(50)
        Beep()
    End Sub
    
    Public Sub PlayInternalSoundFail()
        ' A single beep marks failure, which sets it apart from the double beep of
        ' PlayInternalSoundOk.
        Beep()
    End Sub

#End Region

#Region "Barcode related"
    ''' <summary>
    ''' Plays scan feedback according to barcodeActions: NoSound wins, then InternalSound with the
    ''' system Beep for success and Exclamation for failure, then SoundFromFile with SoundOk or
    ''' SoundError. With none of these set nothing plays. Every exception is swallowed, so a missing
    ''' or unreadable sound file just stays silent.
    ''' </summary>
    Public Sub PlayBarcodeSound(ByRef bSuccess As Boolean)
        Try
            If barcodeActions.NoSound Then Exit Sub

            If barcodeActions.InternalSound Then
                If bSuccess Then
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                Else
                    My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
                End If
            ElseIf barcodeActions.SoundFromFile Then
                Dim s As String

                If bSuccess Then
                    ' A path starting with ".\" is taken relative to the application folder:
                    ' ".\ok.wav" becomes the application directory & "\ok.wav"; any other path is
                    ' handed to Audio.Play as written.
                    s = IIf(Left(barcodeActions.SoundOk, 2) = ".\", My.Application.Info.DirectoryPath & "\" & Right(barcodeActions.SoundOk, Len(barcodeActions.SoundOk) - 2), barcodeActions.SoundOk)
                    My.Computer.Audio.Play(s)
                Else
                    s = IIf(Left(barcodeActions.SoundError, 2) = ".\", My.Application.Info.DirectoryPath & "\" & Right(barcodeActions.SoundError, Len(barcodeActions.SoundError) - 2), barcodeActions.SoundError)
                    My.Computer.Audio.Play(s)
                End If
            End If

        Catch
        End Try

    End Sub

#End Region

#Region "Manage SetDateTime"
    ''' <summary>
    ''' Shows frmSetDateTime modally over MDIMain and returns True only when it closes with OK; any
    ''' other result, including Cancel, gives False. The form is used through its default instance,
    ''' which is reused between calls, and Reset is called on it before each showing.
    ''' </summary>
    Public Function ShowSetDateTime() As Boolean
        Dim retVal As DialogResult

        frmSetDateTime.Reset()

        retVal = frmSetDateTime.ShowDialog(MDIMain)

        If retVal = DialogResult.OK Then
            Return True
        Else
            Return False
        End If

    End Function


#End Region

End Module
