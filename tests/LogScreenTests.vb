Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' Registering and editing a visit by hand at the reception, and searching the visit
''' log (saving, running and deleting a search), driven through the log screen subfrmLog and its
''' dialog frmNewManual on the database fixture.
''' </summary>
<Collection("Database")>
Public Class LogScreenTests

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

#Region " Helpers "

    ''' <summary>
    ''' The log screen as the toolbar opens it, with the licence state on its own field.
    ''' </summary>
    Friend Shared Function OpenLog() As subfrmLog
        Dim frm As New subfrmLog()
        frm.BindingContext = New BindingContext
        Assert.Empty(CloseDialogs(Sub() Invoke(frm, "subfrmLog_Load", frm, EventArgs.Empty)))
        GetType(subfrmLog).GetField("lk", Flags).SetValue(frm, ValidLicence(bBarcode:=True))
        Return frm
    End Function

    ''' <summary>
    ''' frmNewManual as its constructor (e, bNew) builds it, but behind the licence check: the
    ''' check needs a valid key in the database, so the test puts the state a valid licence leaves
    ''' on the form's lk field and runs the rest of the constructor's body.
    ''' </summary>
    Friend Shared Function NewManual(ByVal e As Entry, ByVal bNew As Boolean) As frmNewManual
        Dim frm As frmNewManual = CType(FormatterServices.GetUninitializedObject(GetType(frmNewManual)), frmNewManual)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(frm, Nothing)
        GetType(frmNewManual).GetField("bNewEntry", Flags).SetValue(frm, True)
        GetType(frmNewManual).GetField("IsValid", Flags).SetValue(frm, True)
        Invoke(frm, "InitializeComponent")
        GetType(frmNewManual).GetField("lk", Flags).SetValue(frm, ValidLicence(bBarcode:=True))
        frm.SetupFields(e, bNew, False)
        GetType(frmNewManual).GetField("bLoading", Flags).SetValue(frm, False)
        GetType(frmNewManual).GetField("dt", Flags).SetValue(frm, New DataTable)
        Return frm
    End Function

    ''' <summary>
    ''' Runs code that shows dlg as a modal dialog: each time dlg is up, the next of fills does what
    ''' the user does in it (ending with a button); once they are used up, dlg is closed. Every other
    ''' box that opens is closed; returns "title: text" of each.
    ''' </summary>
    Friend Shared Function AnswerDialog(ByVal dlg As Form, ByVal action As Action, ByVal ParamArray fills As Action()) As List(Of String)
        Dim lBoxes As New List(Of String)
        Dim iNext As Integer
        Dim bBusy As Boolean
        TestSupport.Answer(action, Sub(f)
                                             If f IsNot dlg Then
                                                 lBoxes.Add(f.Text & ": " & BoxText(f))
                                                 f.Close()
                                             ElseIf Not bBusy AndAlso iNext < fills.Length Then
                                                 ' Run from the dialog's own loop, since a tick does not come
                                                 ' again while one runs: a box the fill opens is then answered.
                                                 bBusy = True
                                                 Dim fill As Action = fills(iNext)
                                                 iNext += 1
                                                 f.BeginInvoke(Sub()
                                                                   Try
                                                                       fill()
                                                                   Finally
                                                                       bBusy = False
                                                                   End Try
                                                               End Sub)
                                             ElseIf Not bBusy Then
                                                 f.Close()
                                             End If
                                         End Sub)
        Return lBoxes
    End Function

    Friend Shared Function Invoke(ByVal o As Object, ByVal sName As String, ByVal ParamArray args As Object()) As Object
        Return o.GetType().GetMethod(sName, Flags Or BindingFlags.Public).Invoke(o, args)
    End Function

    ''' <summary>
    ''' Runs an action that opens a modal box and answers it: types sText into its text box if it
    ''' has one, then clicks the button with one of the given captions.
    ''' </summary>
    Private Shared Function Answer(ByVal action As Action, ByVal sText As String, ByVal ParamArray sButtons As String()) As List(Of String)
        Dim lSeen As New List(Of String)
        TestSupport.Answer(action, Sub(f)
                                       Dim ctrls As List(Of Control) = AllControls(f).ToList
                                       lSeen.Add(f.Text & ": " & String.Join(" ", ctrls.Select(Function(c) c.Text)))
                                       For Each t As TextBox In ctrls.OfType(Of TextBox)()
                                           t.Text = sText
                                       Next
                                       Dim btn As System.Windows.Forms.Button = ctrls.OfType(Of System.Windows.Forms.Button)().FirstOrDefault(Function(b) sButtons.Contains(b.Text.Replace("&", "")))
                                       If btn IsNot Nothing Then btn.PerformClick() Else f.Close()
                                   End Sub)
        Return lSeen
    End Function

    Private Shared Function Company() As Company
        Guestbook.My.MySettings.Default.Location = "1"
        Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Logg " & Guid.NewGuid.ToString("N").Substring(0, 6), .Location = "1"}
        colCompanies.Save(oCompany)
        colCompanies.LoadCompanies()
        LocationDAC.Load()
        Return colCompanies(oCompany.ID)
    End Function

    Private Shared Function GridIds(ByVal frm As subfrmLog) As List(Of String)
        Return frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Id").Value)).ToList
    End Function

    Private Shared Function FirstFieldBox(ByVal frm As frmNewManual) As TextBox
        Return frm.pnlControls.Controls.OfType(Of TextBox)().First(Function(t) DirectCast(t.Tag, Field).StoreIndex = 1)
    End Function

#End Region

    <Fact>
    Public Sub ManualVisit_IsSavedCheckedInWithBarcode_AndEditIsSaved()
        Dim oCompany As Company = Company()
        Dim oHost As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Vert Hansen", .CompanyId = oCompany.ID}
        EmployeeDAC.Save(oHost)
        Dim sName As String = "Manuell " & Guid.NewGuid.ToString("N").Substring(0, 8)

        ' New visit: fill in the first field, pick the company and OK.
        Dim frm As frmNewManual = NewManual(Nothing, True)
        Dim lDialogs As List(Of String)
        Try
            CloseDialogs(Sub() frm.Show())
            Dim txt As TextBox = FirstFieldBox(frm)
            txt.Text = sName
            txt.DataBindings(0).WriteValue()
            frm.cboCompany.SelectedItem = frm.cboCompany.Items.Cast(Of Object).First(Function(o) CType(o, Company).ID = oCompany.ID)
            ' The one question after saving is whether to print the label: no.
            lDialogs = Answer(Sub() Invoke(frm, "btnOk_Click", frm, EventArgs.Empty), "", "Ikke skriv ut")
        Finally
            frm.Dispose()
        End Try

        Dim inH As New Collections.EntryHolder
        Assert.True(inH.LoadEntries(Entry.State.OnSite))
        Dim oVisit As Entry = inH.Entries.Values.Single(Function(v) v.Value1 = sName)
        Assert.Equal(oCompany.ID, oVisit.VisitCompany.ID)
        Assert.NotEqual("", oVisit.Barcode)

        ' Edit it from the log screen: the selected row's visit, changed and saved.
        Dim log As subfrmLog = OpenLog()
        Try
            log.ReloadList(New Types.Search)
            log.ListDataGridView.ClearSelection()
            Dim row As DataGridViewRow = log.ListDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Id").Value) = oVisit.Id)
            row.Selected = True
            CType(log.BindingContext(log.ListDataGridView.DataSource), CurrencyManager).Position = row.Index
            Invoke(log, "oCurrencymanager_PositionChanged", log, EventArgs.Empty)
            Dim oSelected As Entry = CType(GetType(subfrmLog).GetProperty("oEntry", Flags).GetValue(log, Nothing), Entry)
            Assert.Equal(oVisit.Id, oSelected.Id)

            Dim frmEdit As frmNewManual = NewManual(oSelected, False)
            Try
                CloseDialogs(Sub() frmEdit.Show())
                Dim txt As TextBox = FirstFieldBox(frmEdit)
                Assert.Equal(sName, txt.Text)
                txt.Text = sName & " endret"
                txt.DataBindings(0).WriteValue()
                lDialogs.AddRange(Answer(Sub() Invoke(frmEdit, "btnOk_Click", frmEdit, EventArgs.Empty), "", "Ikke skriv ut"))
            Finally
                frmEdit.Dispose()
            End Try
        Finally
            log.Dispose()
        End Try

        inH = New Collections.EntryHolder
        Assert.True(inH.LoadEntries(Entry.State.OnSite))
        Assert.Equal(sName & " endret", inH.Entries(oVisit.Id).Value1)
        Assert.Equal(oVisit.Barcode, inH.Entries(oVisit.Id).Barcode)
        Assert.Equal(2, lDialogs.Count)
        Assert.All(lDialogs, Sub(d) Assert.StartsWith("Utskrift", d))
    End Sub

    ''' <summary>
    ''' A barcode typed into a new visit's barcode box is the one saved. A visit left with the
    ''' barcode it was shown with gets that number reserved, so the next one is shown a new number.
    ''' </summary>
    <Fact>
    Public Sub ManualVisit_TypedBarcodeIsSaved_AndAShownOneIsReserved()
        Company()
        Dim sTyped As String = "9" & New Random().Next(1000000, 9999999).ToString
        Dim lSaved As New List(Of Entry)
        For Each sBarcode As String In {sTyped, Nothing}
            Dim frm As frmNewManual = NewManual(Nothing, True)
            Try
                CloseDialogs(Sub() frm.Show())
                FirstFieldBox(frm).Text = "Kort " & sTyped
                FirstFieldBox(frm).DataBindings(0).WriteValue()
                If sBarcode IsNot Nothing Then frm.txtBarcode.Text = sBarcode
                Answer(Sub() Invoke(frm, "btnOk_Click", frm, EventArgs.Empty), "", "Ikke skriv ut")
                lSaved.Add(frm.GetEntry)
            Finally
                frm.Dispose()
            End Try
        Next

        Dim inH As New Collections.EntryHolder
        Assert.True(inH.LoadEntries(Entry.State.OnSite))
        Assert.Equal(sTyped, inH.Entries(lSaved(0).Id).Barcode)
        Assert.NotEqual(Barcodes.ReadBarcode(), inH.Entries(lSaved(1).Id).Barcode)
    End Sub

    <Fact>
    Public Sub LogSearch_ShowsOnlyMatches_IsSavedAndRun()
        Dim oCompany As Company = Company()
        Dim sKey As String = "Sok" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim oHit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .RegDate = Now,
                                    .CompanyId = oCompany.ID, .Value1 = "Kari " & sKey, .Barcode = Barcodes.CreateBarcode()}
        Dim oMiss As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .RegDate = Now,
                                     .CompanyId = oCompany.ID, .Value1 = "Ola Nordmann", .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oHit))
        Assert.True(VisitsDAC.SaveEntry(oMiss))
        Dim sSearch As String = "Lagret " & sKey

        Dim log As subfrmLog = OpenLog()
        Try
            ' Search the first field for the key.
            log.optNoDate.Checked = True
            log.txtFieldText.Text = sKey
            Assert.Empty(CloseDialogs(Sub() Invoke(log, "btnSearch_Click", log, EventArgs.Empty)))
            Assert.Equal({oHit.Id}, GridIds(log))

            ' Save it under a name typed into the prompt.
            Dim lAsked As List(Of String) = Answer(Sub() Invoke(log, "btnSaveSearch_Click", log, EventArgs.Empty), sSearch, "OK")
            Assert.Single(lAsked)
            Dim colSearches As New List(Of Types.Search)
            Assert.True(SearchDAC.LoadSearches(colSearches))
            Assert.Contains(colSearches, Function(s) s.Name = sSearch)

            ' Run it from the saved list, after showing everything.
            log.ReloadList(New Types.Search)
            Assert.Contains(oMiss.Id, GridIds(log))
            ' The grid's handle, made when the screen is shown, is what binds its columns to Id and Name
            ' under Mono (the designer sets DataPropertyName after DataSource); until then its cells read empty.
            Assert.NotEqual(IntPtr.Zero, log.SearchDataGridView.Handle)
            Dim row As DataGridViewRow = log.SearchDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(r.DataBoundItem, Types.Search).Name = sSearch)
            log.SearchDataGridView.ClearSelection()
            row.Selected = True
            log.SearchBindingSource.Position = row.Index
            Assert.Empty(CloseDialogs(Sub() Invoke(log, "btnRunSearch_Click", log, EventArgs.Empty)))
            Assert.Equal({oHit.Id}, GridIds(log))

            ' Delete it through the button, answering Yes to the question that names it.
            Dim lDeleted As List(Of String) = CloseDialogs(Sub() Invoke(log, "btnDeleteSearch_Click", log, EventArgs.Empty), DialogResult.Yes)
            Assert.Single(lDeleted)
            Assert.Contains(sSearch, lDeleted(0))
            Assert.True(SearchDAC.LoadSearches(colSearches))
            Assert.DoesNotContain(colSearches, Function(s) s.Name = sSearch)
            Assert.DoesNotContain(log.SearchDataGridView.Rows.Cast(Of DataGridViewRow), Function(r) CType(r.DataBoundItem, Types.Search).Name = sSearch)
        Finally
            log.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Company mode 2 (is empty) on the log screen: of two visits found by the same text, only the
    ''' one saved without a company is listed.
    ''' </summary>
    <Fact>
    Public Sub LogSearch_CompanyIsEmpty_ShowsTheVisitWithoutCompany()
        Dim oCompany As Company = Company()
        Dim sKey As String = "Tom" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim lSaved As New List(Of Entry)
        For Each sCompanyId As String In {Nothing, oCompany.ID}
            lSaved.Add(New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .RegDate = Now,
                                       .CompanyId = sCompanyId, .Value1 = "Kari " & sKey, .Barcode = Barcodes.CreateBarcode()})
            Assert.True(VisitsDAC.SaveEntry(lSaved.Last))
        Next

        Dim log As subfrmLog = OpenLog()
        Try
            log.optNoDate.Checked = True
            log.txtFieldText.Text = sKey
            log.cboCompanyMode.SelectedIndex = 2
            Assert.Empty(CloseDialogs(Sub() Invoke(log, "btnSearch_Click", log, EventArgs.Empty)))
            Assert.Equal({lSaved(0).Id}, GridIds(log))
        Finally
            log.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ManualVisit_RequiredFieldEmpty_DialogStaysOpenWithTheInput()
        Company()
        Dim sName As String = "Påkrevd " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim oName As Field = fh.Fields.Cast(Of Field).First(Function(f) f.StoreIndex = 1)
        Dim bObligatory As Boolean = oName.IsObligatory
        oName.IsObligatory = True
        Dim frm As frmNewManual = NewManual(Nothing, True)
        Dim eResult As DialogResult
        Dim lBoxes As List(Of String)
        Try
            Dim txtOther As TextBox = frm.pnlControls.Controls.OfType(Of TextBox)().First(Function(t) TypeOf t.Tag Is Field AndAlso DirectCast(t.Tag, Field).StoreIndex = 2)
            ' OK with the second field filled in and the name, a required field, empty; after the
            ' message the name is typed into the same dialog and OK pressed again.
            lBoxes = AnswerDialog(frm, Sub() eResult = frm.ShowDialog(),
                                  Sub()
                                      txtOther.Text = sName & " AS"
                                      txtOther.DataBindings(0).WriteValue()
                                      frm.btnOk.PerformClick()
                                  End Sub,
                                  Sub()
                                      FirstFieldBox(frm).Text = sName
                                      FirstFieldBox(frm).DataBindings(0).WriteValue()
                                      frm.btnOk.PerformClick()
                                  End Sub)
        Finally
            oName.IsObligatory = bObligatory
            frm.Dispose()
        End Try

        Assert.EndsWith(Global.Guestbook.My.Resources.ERR_ENTRY_OBLIGATORY, lBoxes(0))
        Assert.All(lBoxes.Skip(1), Sub(d) Assert.StartsWith("Utskrift", d))
        Assert.Equal(DialogResult.OK, eResult)
        Dim inH As New Collections.EntryHolder
        Assert.True(inH.LoadEntries(Entry.State.OnSite))
        Assert.Equal(sName, inH.Entries(frm.GetEntry.Id).Value1)
        Assert.Equal(sName & " AS", inH.Entries(frm.GetEntry.Id).Value2)
    End Sub

    <Fact>
    Public Sub LogCopyToClipboard_RightAfterASearch_CopiesTheSelectedVisit()
        Dim sKey As String = "Kopi" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now, .RegDate = Now,
                                      .CompanyId = Company().ID, .Value1 = "Kari " & sKey, .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oVisit))

        Dim log As subfrmLog = OpenLog()
        Try
            ' Search on the fields tab, select the one visit found and copy it.
            log.TabControl1.SelectedTab = log.TabPage2
            log.optNoDate.Checked = True
            log.txtFieldText.Text = sKey
            Assert.Empty(CloseDialogs(Sub() Invoke(log, "btnSearch_Click", log, EventArgs.Empty)))
            log.ListDataGridView.Rows(0).Selected = True
            Assert.Empty(CloseDialogs(Sub() Invoke(log, "ExportToClipboard_Click", log, EventArgs.Empty)))
            Assert.Contains("Kari " & sKey, Clipboard.GetText())
        Finally
            log.Dispose()
        End Try
    End Sub

End Class
