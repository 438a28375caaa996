Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities.Excel

''' <summary>
''' Printing (labels, parking permit, visitor list and Wi-Fi slip on the CUPS PDF printer
''' GuestbookPDF), export of the log to Excel, visitor import, employee import and
''' changing the check-in time on the log screen. Needs the database fixture and a CUPS
''' printer GuestbookPDF made with printer-driver-cups-pdf, set as the default destination.
''' </summary>
<Collection("Database")>
Public Class PrintExportImportTests

    Private Const PDF_PRINTER As String = "GuestbookPDF"

#Region " Helpers "

    ''' <summary>
    ''' A company of its own at location "1" and a checked-in visitor there, with the photo and scanned document given.
    ''' </summary>
    Private Shared Function AddVisit(ByVal sName As String, Optional ByVal bPhoto As Byte() = Nothing, Optional ByVal bDocument As Byte() = Nothing) As Types.Entry
        Dim oCompany As Types.Company = NewCompany("Trykk AS")
        ' Whole seconds, as the export writes them.
        Dim dIn As Date = Now
        dIn = dIn.AddTicks(-(dIn.Ticks Mod TimeSpan.TicksPerSecond))
        Dim oVisit As New Types.Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Types.Entry.State.OnSite, .InDate = dIn,
                                            .CompanyId = oCompany.ID, .Value1 = sName, .Barcode = Types.Barcodes.CreateBarcode(),
                                            .Picture = bPhoto, .Document = bDocument}
        Assert.True(VisitsDAC.SaveEntry(oVisit))
        Return oVisit
    End Function

    ''' <summary>
    ''' The log screen loaded as the program loads it, listing every visit, with the given visits selected.
    ''' </summary>
    Private Shared Function OpenLog(ByVal ParamArray sIds As String()) As subfrmLog
        Dim frm As New subfrmLog()
        ' A form that is never shown gets no BindingContext under Mono, and its grid no rows.
        frm.BindingContext = New BindingContext
        Invoke(frm, "subfrmLog_Load")
        frm.ReloadList(New Types.Search)
        frm.ListDataGridView.ClearSelection()
        For Each r As DataGridViewRow In frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(w) sIds.Contains(CStr(w.Cells("Id").Value)))
            r.Selected = True
        Next
        Return frm
    End Function

    ''' <summary>
    ''' The label and parking printers and their margins, as the set-up screen stores them.
    ''' </summary>
    Private Shared Sub UsePdfPrinter()
        With Global.Guestbook.My.MySettings.Default
            .LabelPrinter = PDF_PRINTER
            .ParkingPrinter = PDF_PRINTER
            .LabelLeftMarg = "10"
            .LabelTopMarg = "10"
            .ParkingLeftMarg = "10"
            .ParkingTopMarg = "10"
        End With
    End Sub

    Private Shared Sub Invoke(ByVal frm As Object, ByVal sHandler As String)
        frm.GetType().GetMethod(sHandler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, New Object() {frm, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs a print action and returns the text of each new PDF that cups-pdf writes (in the
    ''' user's ~/PDF, or the ANONYMOUS spool folder) holding sMark, waiting until iCount have come;
    ''' other tests' jobs may come out meanwhile. The PDFs taken are removed, their pages drawn into lPages
    ''' if given. Message boxes get answer.
    ''' </summary>
    Friend Shared Function PrintedPdfTexts(ByVal iCount As Integer, ByVal sMark As String, ByVal action As Action, ByRef lDialogs As List(Of String),
                                           Optional ByVal answer As DialogResult = DialogResult.None, Optional ByVal lPages As List(Of Drawing.Bitmap) = Nothing) As List(Of String)
        Dim lFolders As String() = {IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}
        Dim lSeen As New HashSet(Of String)(PdfFiles(lFolders))
        Dim lTexts As New List(Of String)
        lDialogs = CloseDialogs(action, answer)
        Dim dEnd As Date = Now.AddSeconds(60)
        Do While lTexts.Count < iCount AndAlso Now < dEnd
            Threading.Thread.Sleep(500)
            For Each sFile As String In PdfFiles(lFolders).Where(Function(f) Not lSeen.Contains(f)).ToList
                ' Ghostscript writes the file as it goes: one pdftotext cannot read yet is tried again.
                Dim sText As String = PdfText(sFile)
                If sText Is Nothing Then Continue For
                lSeen.Add(sFile)
                If sText.Contains(sMark) Then
                    lTexts.Add(sText)
                    If lPages IsNot Nothing Then lPages.AddRange(PdfPages(sFile))
                    IO.File.Delete(sFile)
                End If
            Next
        Loop
        Return lTexts
    End Function

    Private Shared Function PdfFiles(ByVal lFolders As String()) As List(Of String)
        Return lFolders.Where(Function(d) IO.Directory.Exists(d)).SelectMany(Function(d) IO.Directory.GetFiles(d, "*.pdf")).ToList
    End Function

    ''' <summary>
    ''' The PDF's text, or Nothing while the file is not a whole PDF yet.
    ''' </summary>
    Private Shared Function PdfText(ByVal sFile As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", """" & sFile & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(psi)
            Dim sText As String = p.StandardOutput.ReadToEnd()
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            ' Ghostscript sets "ff" as one ligature glyph, which pdftotext gives as U+FB00.
            Return If(p.ExitCode = 0, sText.Replace(ChrW(&HFB00), "ff"), Nothing)
        End Using
    End Function

    ''' <summary>
    ''' The PDF's pages drawn at 36 dots an inch.
    ''' </summary>
    Private Shared Function PdfPages(ByVal sFile As String) As List(Of Drawing.Bitmap)
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)
        Process.Start(New ProcessStartInfo("pdftoppm", "-r 36 -png """ & sFile & """ " & sRoot) With {.UseShellExecute = False}).WaitForExit()
        Return IO.Directory.GetFiles(IO.Path.GetTempPath, IO.Path.GetFileName(sRoot) & "*.png").OrderBy(Function(f) f).Select(Function(f) New Drawing.Bitmap(f)).ToList
    End Function

    ''' <summary>
    ''' A one-colour image, as a photo or scanned document is stored.
    ''' </summary>
    Private Shared Function Png(ByVal oColour As Drawing.Color) As Byte()
        Using bmp As New Drawing.Bitmap(30, 40), g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp), ms As New IO.MemoryStream
            g.Clear(oColour)
            bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' The x of each pixel on the pages near oColour.
    ''' </summary>
    Private Shared Function ColourXs(ByVal lPages As List(Of Drawing.Bitmap), ByVal oColour As Drawing.Color) As List(Of Integer)
        Dim lXs As New List(Of Integer)
        For Each bmp As Drawing.Bitmap In lPages
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    Dim c As Drawing.Color = bmp.GetPixel(x, y)
                    If Math.Abs(CInt(c.R) - oColour.R) + Math.Abs(CInt(c.G) - oColour.G) + Math.Abs(CInt(c.B) - oColour.B) < 100 Then lXs.Add(x)
                Next
            Next
        Next
        Return lXs
    End Function

    ''' <summary>
    ''' A printed list on more than one page with each visit whole: its title line and, in the same
    ''' block, its last line, the company.
    ''' </summary>
    Private Shared Sub AssertEveryVisitWhole(ByVal sText As String, ByVal lVisits As List(Of Types.Entry))
        Assert.True(sText.Count(Function(c) c = ChrW(12)) > 1, "one page")
        Dim lLines As String() = sText.Split(ChrW(10))
        For Each oVisit As Types.Entry In lVisits
            Dim i As Integer = Array.FindIndex(lLines, Function(l) l.StartsWith(oVisit.Value1 & " "))
            Assert.True(i >= 0, oVisit.Value1 & " is on no page")
            Assert.Contains("Firma: Trykk AS", lLines.Skip(i + 1).TakeWhile(Function(l) l <> ""))
        Next
    End Sub

    ''' <summary>
    ''' A company of its own at location "1" with one employee, for the imports.
    ''' </summary>
    Private Shared Function AddCompanyWithEmployee(ByRef oEmployee As Types.Employee) As Types.Company
        Dim oCompany As Types.Company = NewCompany("Import AS")
        oEmployee = New Types.Employee With {.Id = Guid.NewGuid.ToString, .Name = "Ingrid Vert", .CompanyId = oCompany.ID}
        EmployeeDAC.Save(oEmployee)
        Return oCompany
    End Function

    ''' <summary>
    ''' frmImport as the log screen opens it: company and host chosen, the separator typed, the file
    ''' picked, the columns connected by name and OK pressed.
    ''' </summary>
    Private Shared Function ImportVisitors(ByVal sFile As String, ByVal oCompany As Types.Company, ByVal oEmployee As Types.Employee) As List(Of String)
        Dim frm As New frmImport
        Try
            Return CloseDialogs(Sub()
                                     frm.Show()
                                     frm.cboCompany.SelectedValue = oCompany.ID
                                     frm.cboEmployee.SelectedValue = oEmployee.Id
                                     frm.txtFieldSep.Text = ";"
                                     frm.txtFilePath.Text = sFile
                                     frm.btnConnectByName.PerformClick()
                                     frm.btnOk.PerformClick()
                                 End Sub)
        Finally
            frm.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The visits imported for a company: Value1 (Navn), Value2 (Firma), Status, EmployeeId, Barcode.
    ''' </summary>
    Private Shared Function ImportedVisits(ByVal sCompanyId As String) As DataTable
        Using cmd As New SqlClient.SqlCommand("select Value1, Value2, Status, EmployeeId, Barcode from VisitInfo where CompanyId = @V order by Value1", ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@V", sCompanyId)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            cmd.Connection.Close()
            Return dt
        End Using
    End Function

#End Region

#Region " Printing "

    ''' <summary>
    ''' Labels and parking permits from the log screen: the print reads the stored key again before
    ''' any page goes out (and each label page does too), and refuses it with the print error.
    ''' </summary>
    <Fact>
    Public Sub LogPrintBoth_IsRefusedWithoutAValidStoredKey()
        Dim sName As String = "Solveig Skriverud " & Guid.NewGuid.ToString.Substring(0, 6)
        Dim oVisit As Types.Entry = AddVisit(sName)
        UsePdfPrinter()

        Dim frm As subfrmLog = OpenLog(oVisit.Id)
        Dim lDialogs As List(Of String)
        Try
            lDialogs = CloseDialogs(Sub() Invoke(frm, "PrintBoth_Click"))
        Finally
            frm.Dispose()
        End Try

        Assert.Contains("Guestbook: " & Global.Guestbook.My.Resources.ERR_APP_PRINTVISITORLABELERROR & Environment.NewLine & "Feil i lisensnøkkel!", lDialogs)
    End Sub

    ''' <summary>
    ''' "Skriv ut liste" with more visits selected than one page holds.
    ''' </summary>
    <Fact>
    Public Sub LogPrintList_PrintsTheVisitorListAsPdf()
        ' The list goes to the default printer, which must be A4, A3 or A5.
        Assert.Equal(PDF_PRINTER, New PrinterSettings().PrinterName)
        Dim sTag As String = Guid.NewGuid.ToString.Substring(0, 6)
        Dim lVisits As List(Of Types.Entry) = Enumerable.Range(1, 18).Select(Function(i) AddVisit("Liv Listerud " & sTag & "-" & i, Nothing, If(i = 1, Png(Drawing.Color.Blue), Nothing))).ToList

        Dim frm As subfrmLog = OpenLog(lVisits.Select(Function(v) v.Id).ToArray)
        Dim lDialogs As List(Of String) = Nothing
        Dim lTexts As List(Of String)
        Dim lPages As New List(Of Drawing.Bitmap)
        Try
            lTexts = PrintedPdfTexts(1, sTag, Sub() Invoke(frm, "PrintList_Click"), lDialogs, , lPages)
        Finally
            frm.Dispose()
        End Try

        Assert.Empty(lDialogs)
        Assert.Single(lTexts)
        Assert.Contains("Besøksliste", lTexts(0))
        AssertEveryVisitWhole(lTexts(0), lVisits)
        ' Each page's number stands at its foot.
        Assert.Contains("Side 1 / 2", lTexts(0))
        Assert.Contains("Side 2 / 2", lTexts(0))
        ' The first visit's scanned document is on the page, though the visit has no photo.
        Assert.NotEmpty(ColourXs(lPages, Drawing.Color.Blue))
        ' PrintListByIds empties the log's holder when it is done.
        Assert.Equal(0, logH.Entries.Count)
    End Sub

    ''' <summary>
    ''' The reception's evacuation prints everyone on site, over as many pages as it takes.
    ''' </summary>
    <Fact>
    Public Sub Evacuation_PrintsEveryoneOnSiteAsPdf()
        Dim sTag As String = Guid.NewGuid.ToString.Substring(0, 6)
        Dim lVisits As List(Of Types.Entry) = Enumerable.Range(1, 18).Select(Function(i) AddVisit("Eli Evakuert " & sTag & "-" & i, If(i = 1, Png(Drawing.Color.Red), Nothing), If(i = 1, Png(Drawing.Color.Lime), Nothing))).ToList
        Global.Guestbook.My.MySettings.Default.EvakPrint = True

        Dim frm As New MDIMain()
        Dim lDialogs As List(Of String) = Nothing
        Dim lTexts As List(Of String)
        Dim lPages As New List(Of Drawing.Bitmap)
        Try
            lTexts = PrintedPdfTexts(1, sTag, Sub() Invoke(frm, "btnEvacuate_Click"), lDialogs, DialogResult.Yes, lPages)
        Finally
            Global.Guestbook.My.MySettings.Default.Reload()
            frm.Dispose()
        End Try

        Assert.Single(lTexts)
        Assert.Contains("Evakueringsliste", lTexts(0))
        AssertEveryVisitWhole(lTexts(0), lVisits)
        ' The first visit's scanned document stands left of its photo, not over it.
        Dim lPhoto As List(Of Integer) = ColourXs(lPages, Drawing.Color.Red)
        Dim lDocument As List(Of Integer) = ColourXs(lPages, Drawing.Color.Lime)
        Assert.NotEmpty(lPhoto)
        Assert.NotEmpty(lDocument)
        Assert.True(lDocument.Max < lPhoto.Min, "the document overlaps the photo")
    End Sub

    <Fact>
    Public Sub GuestLogin_PrintsTheWifiSlipAsPdf()
        UsePdfPrinter()
        Dim oVisit As Types.Entry = AddVisit("Gunn Gjest")
        Dim sUser As String = "gjest" & Guid.NewGuid.ToString.Substring(0, 6)
        oVisit.Username = sUser
        oVisit.Password = "Hemmelig42"
        Dim oHolder As New Collections.EntryHolder
        oHolder.SetEntry(oVisit)
        Dim lIds As New List(Of String) From {oVisit.Id}

        Dim lDialogs As List(Of String) = Nothing
        Dim lTexts As List(Of String) = PrintedPdfTexts(1, sUser, Sub() PrintGuestLogin(lIds, oHolder), lDialogs)

        Assert.Empty(lDialogs)
        Assert.Single(lTexts)
        Assert.Contains("Gjestenett", lTexts(0))
        Assert.Contains("Brukernavn: " & sUser, lTexts(0))
        Assert.Contains("Passord: Hemmelig42", lTexts(0))
        ' The caller's lists are emptied once the slips are printed.
        Assert.Empty(lIds)
        Assert.Empty(oHolder.Entries)
    End Sub

#End Region

#Region " Export "

    <Fact>
    Public Sub LogExportToExcel_WritesTheSelectedVisitAndReadsBack()
        Dim sName As String = "Eva Eksport " & Guid.NewGuid.ToString.Substring(0, 6)
        Dim oVisit As Types.Entry = AddVisit(sName)
        AddVisit("Ikke Valgt")
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".xlsx")

        Dim frm As subfrmLog = OpenLog(oVisit.Id)
        Dim sResult As String
        Try
            ' What ExportToExcel_Click does once the save dialog gave an .xlsx name: the log is
            ' searched again and the selected rows are written.
            Assert.True(logH.Search(New Types.Search))
            sResult = SaveToExcel(frm.ListDataGridView, sFile, logH, True, True)
        Finally
            frm.Dispose()
        End Try

        Assert.Equal("", sResult)
        Dim dt As DataTable = ReadFromExcel(sFile)
        IO.File.Delete(sFile)
        ' The in-use fields ("Navn" and "Firma" here), then in, out, group and company; when a
        ' field is called "Firma" too, the company column is "Firma1".
        Dim lFields As List(Of String) = fh.Fields.Where(Function(f) f.IsInUse).Select(Function(f) f.Name).ToList
        Dim lCaptions As List(Of String) = dt.Columns.Cast(Of DataColumn).Select(Function(c) c.Caption).ToList
        Assert.Equal(lFields.Concat({"Tid inn", "Tid ut", "Gruppe", If(lFields.Contains("Firma"), "Firma1", "Firma")}), lCaptions)
        Dim row As DataRow = Assert.Single(dt.Rows.Cast(Of DataRow))
        Assert.Equal(sName, row(lCaptions.IndexOf(fh.Fields.First(Function(f) f.StoreIndex = 1).Name)))
        Assert.Equal(oVisit.InDate.ToString, row(lCaptions.IndexOf("Tid inn")))
        Assert.Equal("", row(lCaptions.IndexOf("Tid ut")))
        Assert.Equal("Trykk AS", row(lCaptions.Count - 1))
    End Sub

#End Region

#Region " Import visitors "

    ''' <summary>
    ''' The import reads the stored key again before it saves each line, and refuses it: the error
    ''' is shown and no visitor is saved.
    ''' </summary>
    <Fact>
    Public Sub ImportVisitorsFromCsv_IsRefusedWithoutAValidStoredKey()
        Dim oEmployee As Types.Employee = Nothing
        Dim oCompany As Types.Company = AddCompanyWithEmployee(oEmployee)
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".csv")
        IO.File.WriteAllLines(sFile, {"Navn;Firma", "Anne Import;Bedrift A", "", "Bjorn Import;Bedrift B"})

        Dim lDialogs As List(Of String) = ImportVisitors(sFile, oCompany, oEmployee)
        IO.File.Delete(sFile)

        Assert.Equal({"Guestbook: Feil i lisensnøkkel!"}, lDialogs.Where(Function(s) s.StartsWith("Guestbook:")))
        Assert.Empty(ImportedVisits(oCompany.ID).Rows)
    End Sub

    ''' <summary>
    ''' The sheet's rows are read, and the first stops at the stored key read again before its save:
    ''' the error is shown, as for a text file, and no visitor is saved.
    ''' </summary>
    <Fact>
    Public Sub ImportVisitorsFromXlsx_IsRefusedWithoutAValidStoredKey()
        Dim oEmployee As Types.Employee = Nothing
        Dim oCompany As Types.Company = AddCompanyWithEmployee(oEmployee)
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".xlsx")
        Dim ds As New DataSet
        Dim dtSheet As DataTable = ds.Tables.Add("Besok")
        dtSheet.Columns.Add("Firma")
        dtSheet.Columns.Add("Navn")
        dtSheet.Rows.Add("Bedrift C", "Cecilie Ark")
        dtSheet.Rows.Add("Bedrift D", "Dag Ark")
        Excel2010.ExcelFile.CreateExcelDocument(ds, sFile)

        Dim lDialogs As List(Of String) = ImportVisitors(sFile, oCompany, oEmployee)
        Assert.Equal(2, ReadFromExcel(sFile).Rows.Count)
        IO.File.Delete(sFile)

        Assert.Equal({"Guestbook: Feil i lisensnøkkel!"}, lDialogs.Where(Function(s) s.StartsWith("Guestbook:")))
        Assert.Empty(ImportedVisits(oCompany.ID).Rows)
    End Sub

    ''' <summary>
    ''' A sheet whose header has a blank caption before "Firma": the blank is listed as a column of
    ''' its own, so each listed position is the sheet column the import reads, also after the
    ''' separator is changed.
    ''' </summary>
    <Fact>
    Public Sub ImportVisitorsFromXlsx_ABlankCaptionKeepsItsPlace()
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".xlsx")
        Dim ds As New DataSet
        Dim dtSheet As DataTable = ds.Tables.Add("Besok")
        dtSheet.Columns.Add("Navn")
        dtSheet.Columns.Add(" ")
        dtSheet.Columns.Add("Firma")
        Excel2010.ExcelFile.CreateExcelDocument(ds, sFile)
        Dim frm As New frmImport
        Try
            frm.Show()
            frm.txtFieldSep.Text = ";"
            frm.txtFilePath.Text = sFile
            Assert.Equal({"Navn", " ", "Firma"}, frm.lvxl.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' A new separator lists the sheet's captions again, not the workbook read as text.
            frm.txtFieldSep.Text = ","
            Assert.Equal({"Navn", " ", "Firma"}, frm.lvxl.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Finally
            frm.Dispose()
            IO.File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub ImportVisitors_WithoutAHost_AsksForOneAndSavesNothing()
        Dim oCompany As Types.Company = NewCompany("Tom AS")
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".csv")
        IO.File.WriteAllLines(sFile, {"Navn;Firma", "Uten Vert;Bedrift"})

        ' The company has no employees, so no host can be chosen.
        Dim lDialogs As List(Of String) = ImportVisitors(sFile, oCompany, New Types.Employee)
        IO.File.Delete(sFile)

        Assert.Contains(lDialogs, Function(s) s.Contains("Du må velge firma og ansatt"))
        Assert.Equal(0, ImportedVisits(oCompany.ID).Rows.Count)
    End Sub

    ''' <summary>
    ''' OK with no file chosen, on the visitor import and on the employee import (opened from the
    ''' employee screen's Import as a modal dialog): each asks for a file, stays open and imports
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub ImportWithoutAFile_BothImportsAskForOneAndStayOpen()
        Dim oEmployee As Types.Employee = Nothing
        Dim oCompany As Types.Company = AddCompanyWithEmployee(oEmployee)
        Dim frmVisitors As New frmImport
        Dim frmList As New subfrmEmployee
        Dim dlg As frmImportEmployee = Nothing
        Dim bAnswered, bStayedOpen As Boolean
        Try
            Dim lDialogs As List(Of String) = CloseDialogs(Sub()
                                                               frmVisitors.Show()
                                                               frmVisitors.cboCompany.SelectedValue = oCompany.ID
                                                               frmVisitors.cboEmployee.SelectedValue = oEmployee.Id
                                                               frmVisitors.btnOk.PerformClick()
                                                               frmList.Show()
                                                           End Sub)
            Answer(Sub() Invoke(frmList, "btnImport_Click"),
                   Sub(f)
                       If TypeOf f IsNot frmImportEmployee Then
                           lDialogs.Add(BoxText(f))
                           f.Close()
                       ElseIf dlg Is Nothing Then
                           dlg = CType(f, frmImportEmployee)
                           ' Out of the timer's tick, so the message OK brings up is answered too.
                           dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                 dlg.cboCompany.SelectedValue = oCompany.ID
                                                                 dlg.btnOk.PerformClick()
                                                                 bAnswered = True
                                                             End Sub))
                       ElseIf bAnswered Then
                           ' Still open once its message is answered: left with Cancel.
                           bStayedOpen = True
                           dlg.btnCancel.PerformClick()
                       End If
                   End Sub)

            Assert.Equal(2, lDialogs.Count)
            Assert.All(lDialogs, Sub(s) Assert.Contains("Du må velge fil du vil hente data fra!", s))
            Assert.True(frmVisitors.Visible)
            Assert.True(bStayedOpen)
            Assert.Equal(0, ImportedVisits(oCompany.ID).Rows.Count)
            Assert.Equal(oEmployee.Id, Assert.Single(EmployeeDAC.GetList(oCompany.ID)).Id)
        Finally
            frmVisitors.Dispose()
            frmList.Dispose()
            If dlg IsNot Nothing Then dlg.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Disconnect on the visitor import with no field row focused, as the dialog opens: nothing
    ''' happens.
    ''' </summary>
    <Fact>
    Public Sub ImportDisconnectWithNoFieldFocused_DoesNothing()
        Dim frm As New frmImport
        Try
            frm.Show()
            frm.lvfld.FocusedItem = Nothing
            frm.btnDisconnect.PerformClick()
            Assert.Null(frm.lvfld.FocusedItem)
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Firma (the second field) connected by name and then with Connect: each time the mapping
    ''' the imports read names Firma, not the first field in fh.Fields.
    ''' </summary>
    <Fact>
    Public Sub ImportConnect_MappingNamesTheRowsOwnField()
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".csv")
        IO.File.WriteAllLines(sFile, {"Navn;Firma", "Anne Import;Bedrift A"})
        Dim frm As New frmImport
        Try
            frm.Show()
            frm.txtFieldSep.Text = ";"
            frm.txtFilePath.Text = sFile
            frm.btnConnectByName.PerformClick()
            Assert.Equal(2, fh.Fields(CInt(frm.lvfld.Items("Field_2").SubItems(1).Tag)).StoreIndex)
            frm.lvfld.FocusedItem = frm.lvfld.Items("Field_2")
            frm.lvxl.FocusedItem = frm.lvxl.Items(0)
            frm.btnConnect.PerformClick()
            Assert.Equal("Col_0", frm.lvfld.Items("Field_2").SubItems(1).Name)
            Assert.Equal(2, fh.Fields(CInt(frm.lvfld.Items("Field_2").SubItems(1).Tag)).StoreIndex)
        Finally
            frm.Dispose()
            IO.File.Delete(sFile)
        End Try
    End Sub

    ''' <summary>
    ''' Own barcodes and registration time both ticked, then one of them unticked: its own row goes
    ''' and the other stays, in either order.
    ''' </summary>
    <Fact>
    Public Sub ImportUntickOwnBarcodeOrRegDate_RemovesOnlyItsOwnRow()
        Dim frm As New frmImport
        Try
            frm.Show()
            frm.chkOwnBarCode.CheckState = CheckState.Checked
            frm.chkRegDate.CheckState = CheckState.Checked
            frm.chkOwnBarCode.CheckState = CheckState.Unchecked
            Assert.False(frm.lvfld.Items.ContainsKey("Barcode"))
            Assert.True(frm.lvfld.Items.ContainsKey("RegDate"))
            frm.chkOwnBarCode.CheckState = CheckState.Checked
            frm.chkRegDate.CheckState = CheckState.Unchecked
            Assert.False(frm.lvfld.Items.ContainsKey("RegDate"))
            Assert.True(frm.lvfld.Items.ContainsKey("Barcode"))
        Finally
            frm.Dispose()
        End Try
    End Sub

#End Region

#Region " Import employees "

    <Fact>
    Public Sub ImportEmployeesFromCsvThenXlsx_SavesEachAndUpdatesThemOnTheNextImport()
        Dim oCompany As Types.Company = NewCompany("Ansatte AS")
        Dim sCsv As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".csv")
        IO.File.WriteAllLines(sCsv, {"Brukernavn;Navn;E-post;Mobil", "hansen;Hans Hansen;hans@firma.example;40000001", "olsen;Olga Olsen;olga@firma.example;41111111"})
        ' The same people again from a sheet, with a new mobile number for one of them.
        Dim sXlsx As String = IO.Path.ChangeExtension(sCsv, ".xlsx")
        Dim ds As New DataSet
        Dim dtSheet As DataTable = ds.Tables.Add("Ansatte")
        For Each sCol As String In {"Brukernavn", "Navn", "E-post", "Mobil"}
            dtSheet.Columns.Add(sCol)
        Next
        dtSheet.Rows.Add("hansen", "Hans Hansen", "hans@firma.example", "40000002")
        dtSheet.Rows.Add("olsen", "Olga Olsen", "olga@firma.example", "41111111")
        Excel2010.ExcelFile.CreateExcelDocument(ds, sXlsx)

        For Each sFile As String In {sCsv, sXlsx}
            Dim frm As New frmImportEmployee
            Dim lDialogs As List(Of String)
            Try
                lDialogs = CloseDialogs(Sub()
                                             frm.Show()
                                             frm.cboCompany.SelectedValue = oCompany.ID
                                             frm.txtFieldSep.Text = ";"
                                             frm.txtFilePath.Text = sFile
                                             frm.btnConnectByName.PerformClick()
                                             frm.btnOk.PerformClick()
                                         End Sub)
            Finally
                frm.Dispose()
                IO.File.Delete(sFile)
            End Try
            Assert.Empty(lDialogs)
            ' The import ran, so the dialog closed with the OK the employee screen reloads on.
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        Next

        ' The second import found both by user name and company, and updated them.
        Dim lEmployees As DataRow() = EmployeeDAC.GetData(oCompany.ID).Tables(0).Select("", "Name")
        Assert.Equal({"hansen", "olsen"}, lEmployees.Select(Function(r) CStr(r("UserId"))).ToArray)
        Assert.Equal({"Hans Hansen", "Olga Olsen"}, lEmployees.Select(Function(r) CStr(r("Name"))).ToArray)
        Assert.Equal("hans@firma.example", lEmployees(0)("MailAddress"))
        Assert.Equal("40000002", lEmployees(0)("Mobile"))
    End Sub

    ''' <summary>
    ''' Own barcodes ticked and the file's barcode column connected: each employee is saved with the
    ''' barcode from the file.
    ''' </summary>
    <Fact>
    Public Sub ImportEmployeesFromCsv_OwnBarcodeColumnIsSaved()
        Dim oCompany As Types.Company = NewCompany("Strekkoder AS")
        Dim sCsv As String = IO.Path.Combine(IO.Path.GetTempPath(), "hprint-" & Guid.NewGuid.ToString & ".csv")
        IO.File.WriteAllLines(sCsv, {"Brukernavn;Navn;Strekkode", "berg;Bodil Berg;70000011", "dahl;Dag Dahl;70000012"})
        Dim frm As New frmImportEmployee
        Dim lDialogs As List(Of String)
        Try
            ' Ticked before the form is shown, so its list of fields has the Barcode row.
            frm.chkOwnBarCode.Checked = True
            lDialogs = CloseDialogs(Sub()
                                         frm.Show()
                                         frm.cboCompany.SelectedValue = oCompany.ID
                                         frm.txtFieldSep.Text = ";"
                                         frm.txtFilePath.Text = sCsv
                                         frm.btnConnectByName.PerformClick()
                                         frm.btnOk.PerformClick()
                                     End Sub)
        Finally
            frm.Dispose()
            IO.File.Delete(sCsv)
        End Try
        Assert.Empty(lDialogs)
        Using cmd As New SqlClient.SqlCommand("select BarCode from Employees where CompanyId = @C order by Name", ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@C", oCompany.ID)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            cmd.Connection.Close()
            Assert.Equal({"70000011", "70000012"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        End Using
    End Sub

#End Region

#Region " Change the check-in time "

    <Fact>
    Public Sub LogSetDateTime_SavesTheNewCheckInTime()
        Dim oVisit As Types.Entry = AddVisit("Tor Tidlig")
        Dim dNewIn As New Date(2024, 3, 5, 14, 30, 15)

        Dim frm As subfrmLog = OpenLog(oVisit.Id)
        Dim lDialogs As New List(Of String)
        Dim oDialog As frmSetDateTime = Nothing
        ' The dialog as the receptionist fills it in: check-in ticked, date and time set, OK.
        Dim tmrDialog As New Timer With {.Interval = 200}
        AddHandler tmrDialog.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                           If TypeOf f Is frmSetDateTime AndAlso f.Visible Then
                                               Dim dlg As frmSetDateTime = CType(f, frmSetDateTime)
                                               oDialog = dlg
                                               dlg.chkIn.Checked = True
                                               Invoke(dlg, "chkIn_Click")
                                               dlg.dtInDate.Value = dNewIn.Date
                                               dlg.dtInTime.Value = dNewIn
                                               dlg.btnOk.PerformClick()
                                           ElseIf f.Modal Then
                                               lDialogs.Add(f.Text)
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
        tmrDialog.Start()
        Try
            Invoke(frm, "SetDateTime_Click")
        Finally
            tmrDialog.Stop()
            frm.Dispose()
            ' The program only hides the dialog; it is disposed here rather than left to the
            ' finalizer, where Mono's Form.Dispose trips over its owner.
            If oDialog IsNot Nothing Then oDialog.Dispose()
        End Try

        Assert.Empty(lDialogs)
        Dim outH As New Collections.EntryHolder
        Assert.True(outH.LoadEntries(New List(Of String) From {oVisit.Id}))
        Assert.Equal(dNewIn, outH.Entries(oVisit.Id).InDate)
        Assert.Equal("Tor Tidlig", outH.Entries(oVisit.Id).Value1)
        Assert.Equal(oVisit.Barcode, outH.Entries(oVisit.Id).Barcode)
    End Sub

#End Region

End Class
