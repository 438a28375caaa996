Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.DataAccess
Imports Xunit

''' <summary>
''' The in-list, automatic check-out, the fields screen and languages, run on the database
''' fixture, where location "1" (My.Settings.Location), the cultures "no" and "en" and 16 fields
''' exist.
''' </summary>
<Collection("Database")>
Public Class ScreensTests

    ''' <summary>
    ''' A company at location "1" and a checked-in visit there, saved through the program's DAC.
    ''' </summary>
    Private Shared Function AddVisit(ByVal sName As String, ByVal dIn As Date) As String
        If colCompanies.LoadCompanies().Count = 0 Then
            Dim c As New Types.Company
            c.ID = Guid.NewGuid.ToString
            c.Name = "Fjord AS"
            c.Location = "1"
            colCompanies.Save(c)
            ' Loads the companies again so the collection holds the one just saved before its keys
            ' are read below.
            colCompanies.LoadCompanies()
        End If
        Dim en As New Types.Entry
        en.Id = Guid.NewGuid.ToString
        ' Status 1 is what these tests treat as checked in. Check-out moves a visit to 2, and
        ' VisitStatus reads it back from the database.
        en.VisitStatus = 1
        en.InDate = dIn
        ' Takes the first key of the loaded collection, which need not be the company created
        ' above when others already exist.
        en.CompanyId = colCompanies.Keys.First()
        en.Value1 = sName
        ' SaveEntry reports success as a Boolean, so a failed insert stops the test here rather
        ' than turning up later as a missing row in the list.
        Assert.True(VisitsDAC.SaveEntry(en))
        Return en.Id
    End Function

    ''' <summary>
    ''' Reads a visit's status straight from VisitInfo and returns -1 when the row is absent or its
    ''' Status is NULL. This keeps "not found" apart from the real statuses 1 and 2.
    ''' </summary>
    Private Shared Function VisitStatus(ByVal sId As String) As Integer
        ' ExecuteScalar runs without an Open call, so GetConnection must return a connection that
        ' is already open.
        Using cmd As New SqlClient.SqlCommand("select Status from VisitInfo where Id = @Id", ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@Id", sId)
            Dim o As Object = cmd.ExecuteScalar()
            ' Disposing the command at End Using does not close its connection, so the connection
            ' is closed here before returning.
            cmd.Connection.Close()
            Return If(o Is Nothing OrElse o Is DBNull.Value, -1, CInt(o))
        End Using
    End Function

    Private Shared Function Count(ByVal sSql As String, ByVal sValue As String) As Integer
        Using cmd As New SqlClient.SqlCommand(sSql, ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@V", sValue)
            Dim i As Integer = CInt(cmd.ExecuteScalar())
            ' Closes the connection for the same reason as in VisitStatus. Disposing the command
            ' alone leaves it open.
            cmd.Connection.Close()
            Return i
        End Using
    End Function

    Private Shared Function ListIds(ByVal frm As subfrmIn) As List(Of String)
        ' Collects the Id cell of every grid row, whether shown or hidden, so asserts can check
        ' whether a visit is in the list without caring about row order.
        Return (From rw As DataGridViewRow In frm.ListDataGridView.Rows Select CStr(rw.Cells("Id").Value)).ToList()
    End Function

    ''' <summary>
    ''' The in-list shown, with the state a valid licence leaves where its first activation reads
    ''' the stored key.
    ''' </summary>
    Private Shared Function OpenInList(ByVal lk As LANBETEC.Guestbook.Utilities.LicenceKey) As subfrmIn
        ' The form is built but not shown, so the licence can be set before any load logic runs.
        Dim frm As New subfrmIn
        ' The private field lk is set by reflection before Show. Show raises the form's Load
        ' event, which then runs with this licence already in place.
        GetType(subfrmIn).GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, lk)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub InList_ShowsCheckedInVisitorAndChecksItOut()
        ' Reloads the shared field setup from the database, so changes other tests made in memory
        ' do not carry over.
        LoadFields()
        ' The visit is saved before the form opens, so the form's first fill of the list already
        ' includes it.
        Dim sId As String = AddVisit("Kari Nordmann", Now)
        Dim frm As subfrmIn = OpenInList(ValidLicence())
        Try
            Assert.Contains(sId, ListIds(frm))
            Dim rw As DataGridViewRow = frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Id").Value) = sId)
            Assert.Equal("Kari Nordmann", rw.Cells("Value1").Value)

            ' Clears any default selection, so this visit's row is the only one selected when
            ' Sjekk ut acts on the selection.
            frm.ListDataGridView.ClearSelection()
            rw.Selected = True
            frm.btnCheckOut.PerformClick()

            Assert.Equal(2, VisitStatus(sId))
            Assert.DoesNotContain(sId, ListIds(frm))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InList_VisitKeepsItsArrangement()
        LoadFields()
        Dim sId As String = AddVisit("Kari Kurs", Now)
        ' Writes the arrangement into the row after SaveEntry, so the list has to read it from the
        ' database rather than from the saved Entry object.
        Using cmd As New SqlClient.SqlCommand("update VisitInfo set Arrangement = @V where Id = @Id", ConnectionManager.GetConnection)
            cmd.Parameters.AddWithValue("@V", "Kurs")
            cmd.Parameters.AddWithValue("@Id", sId)
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
        End Using
        ' The row's visit is the one Edit opens, so its arrangement must be the stored one.
        Dim frm As subfrmIn = OpenInList(ValidLicence())
        Try
            Dim rw As DataGridViewRow = frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Id").Value) = sId)
            ' Each grid row carries its Types.Entry in Tag. The arrangement has to survive that
            ' round trip for Edit to open the right visit.
            Assert.Equal("Kurs", CType(rw.Tag, Types.Entry).VisitArrangement)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InList_CheckOutTimer_ChecksOutVisitsOlderThanTheSetting()
        LoadFields()
        ' Changes the shared global settings in place. Only AutoCheckOut is set back at the end;
        ' AutoCheckoutValue and AutoDelete stay as set here.
        Dim settings As Types.Settings = globalsettings
        settings.AutoCheckOut = True
        ' With the value at 2, the visit three hours old is expected to be checked out, and the
        ' one ten minutes old to stay checked in.
        settings.AutoCheckoutValue = 2
        ' Automatic deletion is off, so the old visit stays in VisitInfo and its status 2 can
        ' still be read.
        settings.AutoDelete = False
        Dim sOld As String = AddVisit("Ola Gammel", Now.AddHours(-3))
        Dim sNew As String = AddVisit("Per Ny", Now.AddMinutes(-10))
        Dim frm As New subfrmIn
        Try
            frm.Show()
            ' A 100 ms interval makes the timer tick many times within the 15-second deadline set
            ' below.
            frm.tmrCheckOut.Interval = 100
            frm.tmrCheckOut.Start()
            Dim dEnd As Date = Now.AddSeconds(15)
            ' Polls until the old visit reaches status 2 or time runs out. DoEvents pumps the
            ' message loop, which a Windows Forms timer needs in order to raise its Tick on this
            ' thread.
            Do While VisitStatus(sOld) <> 2 AndAlso Now < dEnd
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            ' The timer is stopped first, then one more DoEvents handles messages already queued,
            ' so the grid shows the last reload before the asserts.
            frm.tmrCheckOut.Stop()
            Application.DoEvents()

            Assert.Equal(2, VisitStatus(sOld))
            Assert.Equal(1, VisitStatus(sNew))
            Assert.DoesNotContain(sOld, ListIds(frm))
            Assert.Contains(sNew, ListIds(frm))
        Finally
            frm.Dispose()
            ' Runs even when an assert fails, so later tests in the collection do not see
            ' automatic check-out turned on.
            settings.AutoCheckOut = False
        End Try
    End Sub

    <Fact>
    Public Sub InList_RegisteringAlertsTheHost()
        LoadFields()
        ' A unique tag put into the company and host names, so the mail and SMS checks below find
        ' only this test's messages.
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oCompany As Types.Company = NewCompany("Inne " & sTag)
        Dim oHost As New Types.Employee With {.Id = Guid.NewGuid.ToString, .Name = "Vert " & sTag, .CompanyId = oCompany.ID,
                                              .Mobile = "912 34 572", .MailAddress = "vert-" & sTag & "@example.com"}
        EmployeeDAC.Save(oHost)
        ' Field 3 is the host field, the one field required.
        For Each f As Types.Field In fh.Fields
            f.IsObligatory = (f.StoreIndex = 3)
        Next
        Dim oHostField As Types.Field = fh.Fields.Cast(Of Types.Field).Single(Function(f) f.StoreIndex = 3)
        oHostField.IsInUse = True
        oHostField.IsEmployee = True
        ' Field 3 stays a text field marked as employee, so the host is typed by name rather than
        ' picked from a list.
        oHostField.FieldType = 0
        ' A licence with SMS, so registering can send the text message as well as the mail.
        Dim frm As subfrmIn = OpenInList(ValidLicence(bSms:=True))
        Dim dlg As frmNewManual = LogScreenTests.NewManual(Nothing, True)
        ' Finds a dialog text box by the StoreIndex of the Types.Field held in its Tag. This works
        ' the same whatever order the panel lays the boxes out in.
        Dim FieldBox As Func(Of Integer, TextBox) = Function(i) dlg.pnlControls.Controls.OfType(Of TextBox)().First(Function(t) TypeOf t.Tag Is Types.Field AndAlso CType(t.Tag, Types.Field).StoreIndex = i)
        Try
            ' The alert tests' settings, switched off again by their Dispose.
            Using New AlertsAndEvacuationTests()
                ' Switches on the alert settings with this test's tag. The Using block's Dispose
                ' switches them off again.
                AlertsAndEvacuationTests.UseAlerts(sTag, 0)
                ' Registrer besøkende: name, company and host filled in, then OK.
                Dim lBoxes As List(Of String) = LogScreenTests.AnswerDialog(dlg, Sub() GetType(subfrmIn).GetMethod("Register", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {dlg}),
                                                                            Sub()
                                                                                FieldBox(1).Text = "Kari Nordmann"
                                                                                ' WriteValue pushes the text to the bound entry at
                                                                                ' once. Binding would otherwise wait for the
                                                                                ' control's validation, which does not happen
                                                                                ' without focus changes.
                                                                                FieldBox(1).DataBindings(0).WriteValue()
                                                                                dlg.cboCompany.SelectedItem = dlg.cboCompany.Items.Cast(Of Types.Company).First(Function(c) c.ID = oCompany.ID)
                                                                                FieldBox(3).Text = oHost.Name
                                                                                dlg.btnOk.PerformClick()
                                                                            End Sub)
                ' Every message box caught during registration must begin with "Utskrift".
                Assert.All(lBoxes, Sub(d) Assert.StartsWith("Utskrift", d))
                ' Exactly one mail reaches the host, so the alert is neither lost nor sent twice.
                Assert.Single(AlertsAndEvacuationTests.Mails(oHost.MailAddress))
                ' A tab-joined SMS record. The host's mobile "912 34 572" is expected as
                ' "4791234572": spaces removed and 47 put in front.
                Assert.Equal({String.Join(vbTab, "Sendega", "4791234572", "Resepsjon", "Kari Nordmann venter i resepsjonen " & sTag)},
                             AlertsAndEvacuationTests.Sms(sTag))
            End Using
            ' GetEntry returns the registered visit, and it must now be in the in-list.
            Assert.Contains(dlg.GetEntry.Id, ListIds(frm))
        Finally
            dlg.Dispose()
            frm.Dispose()
            ' Reloads the fields from the database, which drops the in-memory flags set above,
            ' since they were never saved.
            LoadFields()
        End Try
    End Sub

    <Fact>
    Public Sub InList_CheckOutRemovesTheGuestWifiAccount()
        LoadFields()
        ' The current guest Wi-Fi settings are kept so the Finally block can save them back.
        Dim oBefore As Proxy.Types.GuestNetHP = GuestNetDAC.LoadSettings()
        ' The HP controller stand-in, set to delete accounts on check-out; a prefix of its own.
        GuestNetDAC.SaveSettings(New Proxy.Types.GuestNetHP With {.Provider = 1, .TargetUrl = "http://127.0.0.1:8090/hp/SOAP",
            .Username = "admin", .Password = "hemmelig", .PreUsername = "inne" & Guid.NewGuid.ToString("N").Substring(0, 6) & "-",
            .PasswordLength = 8, .ValidFor = 8, .DeleteByCheckOut = True})
        ' Reads the settings back through the DAC, so the username and password rules used below
        ' are the stored ones.
        Dim oSettings As Proxy.Types.GuestNetHP = GuestNetDAC.LoadSettings()
        ' A visitor checked in with a guest Wi-Fi account, made as the check-in makes it.
        Dim en As New Types.Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = 1, .InDate = Now, .CompanyId = NewCompany("Wifi Inne").ID,
                                        .Value1 = "Gjest Inne", .Barcode = Types.Barcodes.CreateBarcode()}
        en.Username = oSettings.CreateUsername(en.Barcode)
        en.Password = oSettings.CreatePassword()
        Assert.True(VisitsDAC.SaveEntry(en))
        ' Creates the account on the controller before the form opens, so the check-out has an
        ' account to remove.
        GuestNetHelper.AddUser(oSettings, en)
        ' Splits the controller's account listing on line feeds and looks for a line that starts
        ' with this username and a tab. The tab stops a longer name from matching.
        Dim HasAccount As Func(Of Boolean) = Function() SetupAndWifiTests.Accounts("hp").Split(ChrW(10)).Any(Function(l) l.StartsWith(en.Username & vbTab))
        Assert.True(HasAccount())

        Dim frm As subfrmIn = OpenInList(ValidLicence(bGuestNet:=True))
        Try
            frm.ListDataGridView.ClearSelection()
            ' Single also checks that exactly one row holds this visit.
            frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Id").Value) = en.Id).Selected = True
            ' The check-out must finish without showing any dialog, including any error about the
            ' Wi-Fi account.
            Assert.Empty(CloseDialogs(Sub() frm.btnCheckOut.PerformClick()))
        Finally
            frm.Dispose()
            ' Restored in Finally, so the other tests get back the guest Wi-Fi settings they
            ' started with.
            GuestNetDAC.SaveSettings(oBefore)
        End Try
        Assert.Equal(2, VisitStatus(en.Id))
        Assert.False(HasAccount())
    End Sub

    <Fact>
    Public Sub InList_OpenTakesTheSelectedVisitAfterTheReload()
        LoadFields()
        ' Two visits, so the reload has more than one candidate row and must keep the right one
        ' selected.
        Dim lIds As New List(Of String) From {AddVisit("Anne Først", Now), AddVisit("Berit Andre", Now)}
        Dim frm As subfrmIn = OpenInList(ValidLicence())
        Try
            ' The later of the two rows is picked; the timer's reload keeps it selected.
            Dim rw As DataGridViewRow = frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Last(Function(r) lIds.Contains(CStr(r.Cells("Id").Value)))
            ' The Id is read before the reload, because the reload may replace the row objects.
            Dim sId As String = CStr(rw.Cells("Id").Value)
            ' Setting CurrentCell makes this row the current one, the state a user's click leaves
            ' behind.
            frm.ListDataGridView.CurrentCell = rw.Cells("InDate")
            frm.ReloadList()
            ' After ReloadList, exactly one row is selected, and it holds the same visit.
            Assert.Equal({sId}, frm.ListDataGridView.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Id").Value)))
            ' Åpne and Ny kopi open the visit CurrentEntry gives.
            Dim oEntry As Types.Entry = CType(GetType(subfrmIn).GetMethod("CurrentEntry", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing), Types.Entry)
            ' CurrentEntry, which is private and reached by reflection, must return the visit of
            ' that selected row.
            Assert.Equal(sId, oEntry.Id)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Fields_TextSavedAndReadBack()
        LoadFields()
        Dim frm As New subfrmField
        Try
            frm.Show()
            ' The controls are looked up by name among the form's direct children, so they must
            ' sit directly on the form.
            Dim lst As ListBox = CType(frm.Controls("lstFields"), ListBox)
            Dim cbo As ComboBox = CType(frm.Controls("cboLanguage"), ComboBox)
            ' The list box is assumed to be in the same order as fh.Fields, so the field's index
            ' there is its index in the list.
            lst.SelectedIndex = fh.Fields.IndexOf(fh.Fields.First(Function(f) f.StoreIndex = 2))
            ' LanguageIndexAt turns the culture name into the combo's index, so the English text
            ' is the one being edited.
            cbo.SelectedIndex = fh.LanguageIndexAt("en")
            CType(frm.Controls("txtText"), TextBox).Text = "Your company"
            CType(frm.Controls("chkObligatory"), CheckBox).Checked = True
            CType(frm.Controls("btnSave"), Button).PerformClick()
            ' Save sets the shared flag bFieldAddedOrChanged, which is how other screens learn the
            ' fields changed.
            Assert.True(subfrmField.bFieldAddedOrChanged)
        Finally
            frm.Dispose()
        End Try

        ' A new FieldHolder reads the database afresh, so the asserts test what was saved, not the
        ' in-memory fh.
        Dim fhRead As New Collections.FieldHolder
        Assert.True(fhRead.LoadFields())
        Dim fld As Types.Field = fhRead.Fields.First(Function(f) f.StoreIndex = 2)
        Assert.True(fld.IsObligatory)
        Assert.Equal("Your company", fld.Text(fld.TextIndexAt("en")).Text)
        ' The Norwegian text keeps its stored value "Firma": saving the English text leaves other
        ' cultures alone.
        Assert.Equal("Firma", fld.Text(fld.TextIndexAt("no")).Text)
    End Sub

    ''' <summary>
    ''' A list file saved in the system's own encoding, with a plus sign and Norwegian letters,
    ''' gives its options as written, with a separator and without.
    ''' </summary>
    <Fact>
    Public Sub Fields_ListFileOptionsReadAsWritten()
        Dim sFile As String = IO.Path.GetTempFileName()
        Try
            ' Bytes in the system's default code page, not UTF-8, so reading with another encoding
            ' would garble the letters ø and Ø.
            IO.File.WriteAllBytes(sFile, Text.Encoding.Default.GetBytes("Kaffe+te;Brød" & vbCrLf & "Øl" & vbCrLf))
            Dim fld As New Types.Field With {.ListMode = 1}
            ' With the field's default separator, the first line splits at ";" and the "+" stays
            ' inside the option, giving 3 options from 2 lines.
            Assert.True(fld.BuildOptions(sFile))
            Assert.Equal({"Kaffe+te", "Brød", "Øl"}, fld.Options.Cast(Of String))
            ' With an empty separator each line is one option, so the same file gives 2 options.
            fld.ListFileFieldSep = ""
            Assert.True(fld.BuildOptions(sFile))
            Assert.Equal({"Kaffe+te;Brød", "Øl"}, fld.Options.Cast(Of String))
        Finally
            IO.File.Delete(sFile)
        End Try
    End Sub

    ''' <summary>
    ''' Felt 15, in use, moved below Felt 16, not in use, and saved: read back, the fields in use
    ''' are still those marked in use, whatever order the rows come in.
    ''' </summary>
    <Fact>
    Public Sub Fields_MovedFieldKeepsTheFieldsInUse()
        LoadFields()
        ' StoreIndex is compared with a string here, so VB converts between string and number to
        ' match it.
        Dim f15 As Types.Field = fh.Fields.First(Function(f) f.StoreIndex = "15")
        Dim f16 As Types.Field = fh.Fields.First(Function(f) f.StoreIndex = "16")
        Try
            f15.IsInUse = True
            f16.IsInUse = False
            ' Moves field 15 one place later, below field 16. The call returns True when the move
            ' was made.
            Assert.True(fh.SetDisplayOrder(fh.Fields.IndexOf(f15), 1))
            Assert.True(fh.SaveFields())

            Dim fhRead As New Collections.FieldHolder
            Assert.True(fhRead.LoadFields())
            ' The expected list is built from the flags read back: fields in use that are not
            ' administration fields, in the order they were read.
            Dim lInUse As List(Of String) = fhRead.Fields.Where(Function(f) f.IsInUse AndAlso Not f.IsAdministration).Select(Function(f) CStr(f.StoreIndex)).ToList
            ' FieldsInUse must give the same StoreIndex values in the same order, whatever order
            ' the rows were saved in.
            Assert.Equal(lInUse, fhRead.FieldsInUse.Select(Function(f) CStr(f.StoreIndex)).ToList)
            Assert.Contains("15", lInUse)
            Assert.DoesNotContain("16", lInUse)
        Finally
            f15.IsInUse = False
            ' Moves field 15 back one place and saves it, so the other tests see the order the
            ' fixture started with.
            fh.SetDisplayOrder(fh.Fields.IndexOf(f15), -1)
            fh.SaveFields()
            LoadFields()
        End Try
    End Sub

    ''' <summary>
    ''' The fields screen, opened from the main window's toolbar at the window's size after the
    ''' start, has every control inside the window.
    ''' </summary>
    <Fact>
    Public Sub Fields_ScreenFitsTheMainWindow()
        LoadFields()
        Dim main As MDIMain = AdminTests.MainWindow()
        Try
            main.Show()
            ' The toolbar button opens the fields screen inside the main window.
            main.tsbShowFields.PerformClick()
            ' The button opened the default instance from My.Forms, so that instance is the one
            ' checked.
            Dim frm As subfrmField = Global.Guestbook.My.MyProject.Forms.subfrmField
            ' The screen fills the main window's inner area.
            Dim rScreen As Drawing.Rectangle = frm.RectangleToScreen(frm.ClientRectangle)
            ' Each control's bounds are turned into screen coordinates through its parent and must
            ' lie inside the screen's client area. The control's name is the failure message.
            Assert.All(AllControls(frm), Sub(c) Assert.True(rScreen.Contains(c.Parent.RectangleToScreen(c.Bounds)), c.Name))
        Finally
            ' Setting the default instance to Nothing disposes it, so the next use of
            ' My.Forms.subfrmField builds a new form.
            Global.Guestbook.My.MyProject.Forms.subfrmField = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Fields_HostFieldSetOnTheScreenBringsTheHostTheAlerts()
        Dim sTag As String = Guid.NewGuid.ToString("N")
        Dim oCompany As Types.Company = NewCompany("Vertskap " & sTag)
        Dim oHost As New Types.Employee With {.Id = Guid.NewGuid.ToString, .Name = "Vert " & sTag, .CompanyId = oCompany.ID,
                                              .Mobile = "912 34 570", .MailAddress = "vert-" & sTag & "@example.com"}
        ' The host is saved under the new company, so the host list built for that company
        ' contains it.
        EmployeeDAC.Save(oHost)
        LoadFields()
        ' The alert tests' Dispose turns the alerts off again.
        Using New AlertsAndEvacuationTests()
            Try
                ' Felt 3 made the host field on the fields screen: in use, a list of the company's employees.
                Dim frm As New subfrmField
                Try
                    frm.Show()
                    ' Field 3 is chosen in the list before the check boxes change, so the settings
                    ' below apply to it.
                    CType(frm.Controls("lstFields"), ListBox).SelectedItem = fh.Fields.First(Function(f) f.StoreIndex = 3)
                    CType(frm.Controls("chkInUse"), CheckBox).Checked = True
                    ' "Liste" together with chkEmployee makes field 3 a list of the company's
                    ' employees.
                    CType(frm.Controls("cboFieldType"), ComboBox).SelectedItem = "Liste"
                    CType(frm.Controls("chkEmployee"), CheckBox).Checked = True
                    CType(frm.Controls("btnSave"), Button).PerformClick()
                Finally
                    frm.Dispose()
                End Try
                ' Reloads the fields saved from the screen, so the registration dialog builds
                ' field 3 as the host list.
                LoadFields()
                AlertsAndEvacuationTests.UseAlerts(sTag, 0)

                ' At the reception: the visitor, the company, the host picked from its employees, pre-registered.
                Dim frmNew As frmNewManual = LogScreenTests.NewManual(Nothing, True)
                Try
                    ' Dialogs that appear while the dialog opens are closed, so Show does not
                    ' block.
                    CloseDialogs(Sub() frmNew.Show())
                    For Each txt As TextBox In frmNew.pnlControls.Controls.OfType(Of TextBox)()
                        txt.Text = If(DirectCast(txt.Tag, Types.Field).StoreIndex = 1, "Kari " & sTag, oCompany.Name)
                        txt.DataBindings(0).WriteValue()
                    Next
                    frmNew.cboCompany.SelectedItem = frmNew.cboCompany.Items.Cast(Of Types.Company).First(Function(c) c.ID = oCompany.ID)
                    ' Single also checks that field 3 produced exactly one combo box on the panel.
                    Dim cboHost As ComboBox = frmNew.pnlControls.Controls.OfType(Of ComboBox)().Single(Function(c) DirectCast(c.Tag, Types.Field).StoreIndex = 3)
                    cboHost.SelectedItem = cboHost.Items.Cast(Of Types.Employee).Single(Function(emp) emp.Id = oHost.Id)
                    ' Setting SelectedItem in code does not raise SelectionChangeCommitted, so the
                    ' handler is called as a user's choice would call it.
                    LogScreenTests.Invoke(cboHost, "OnSelectionChangeCommitted", EventArgs.Empty)
                    ' Pre-registered, so the visit waits on the log screen for the check-in below.
                    frmNew.optPre.PerformClick()
                    ' btnOk_Click is private and called by reflection. CloseDialogs closes any
                    ' message boxes it shows.
                    CloseDialogs(Sub() LogScreenTests.Invoke(frmNew, "btnOk_Click", frmNew, EventArgs.Empty))
                Finally
                    frmNew.Dispose()
                End Try

                ' Checked in on the log screen, with a licence that has SMS.
                Dim log As subfrmLog = LogScreenTests.OpenLog()
                Try
                    ' The log screen gets an SMS licence in its private lk field before the list
                    ' is loaded.
                    GetType(subfrmLog).GetField("lk", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(log, ValidLicence(bSms:=True))
                    ' A blank Search reloads the log, so the visit just registered is among the
                    ' rows.
                    log.ReloadList(New Types.Search)
                    log.ListDataGridView.ClearSelection()
                    log.ListDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Value1").Value) = "Kari " & sTag).Selected = True
                    ' The check-in is the step after which the host is expected to get the mail
                    ' and SMS checked at the end.
                    CloseDialogs(Sub() LogScreenTests.Invoke(log, "mnuCheckIn_Click", log, EventArgs.Empty))
                Finally
                    log.Dispose()
                End Try
            Finally
                ' Felt 3 as the new database has it, for the other tests.
                Dim fld As Types.Field = fh.Fields.First(Function(f) f.StoreIndex = 3)
                ' Field 3 is set back even when a step above fails, and the save is asserted so a
                ' failed reset shows up here.
                fld.IsInUse = False
                fld.FieldType = 0
                fld.IsEmployee = False
                Assert.True(fh.SaveFields())
            End Try
        End Using

        ' Checked after the Using block ends, but the messages were already sent during the
        ' check-in inside it.
        Assert.Single(AlertsAndEvacuationTests.Mails(oHost.MailAddress))
        ' The host's mobile "912 34 570" is expected as "4791234570", with spaces removed and 47
        ' put in front.
        Assert.Equal({String.Join(vbTab, "Sendega", "4791234570", "Resepsjon", "Kari " & sTag & " venter i resepsjonen " & sTag)},
                     AlertsAndEvacuationTests.Sms(sTag))
    End Sub

    ''' <summary>
    ''' The sign-in panel built with Felt 1 (required) and 2 (optional) as text and Felt 3 as the host
    ''' list: every field gets its control and the setup says it succeeded. Both texts left empty: only
    ''' Felt 1 is marked, and the mark goes once it is filled in.
    ''' </summary>
    <Fact>
    Public Sub SignInPanel_BuildsEveryFieldAndMarksOnlyTheEmptyRequiredOne()
        LoadFields()
        Dim frm As New CoolForm With {.Company = NewCompany("Panel AS")}
        Try
            For Each fld As Types.Field In fh.Fields
                ' Fields 1 to 3 are in use and all others are off, so the panel holds exactly
                ' three controls.
                fld.IsInUse = fld.StoreIndex <= 3
                ' Type 1 turns field 3 into a combo box; type 0 leaves fields 1 and 2 as text
                ' boxes.
                fld.FieldType = CShort(If(fld.StoreIndex = 3, 1, 0))
                fld.IsEmployee = fld.StoreIndex = 3
                fld.IsObligatory = fld.StoreIndex = 1
            Next
            ' SetupFields builds the panel for culture "no" and returns True when it succeeds.
            Assert.True(frm.SetupFields("no"))
            Dim txt As CoolTextBox() = frm.ControlPanel.Controls.OfType(Of CoolTextBox).ToArray
            Assert.Equal(2, txt.Length)
            Assert.Single(frm.ControlPanel.Controls.OfType(Of CoolComboBox))
            ' The form's private ErrorProvider is read by reflection to see which fields are
            ' marked.
            Dim er As ErrorProvider = CType(GetType(CoolForm).GetField("er", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), ErrorProvider)
            For Each cb As CoolTextBox In txt
                ' OnValidated is raised on each box, as leaving the field would raise it, with
                ' both texts still empty.
                LogScreenTests.Invoke(cb, "OnValidated", EventArgs.Empty)
            Next
            ' Assumes the text boxes come in the order of fields 1 and 2: only required field 1
            ' gets "Error!".
            Assert.Equal({"Error!", ""}, txt.Select(Function(cb) er.GetError(cb.FieldText)))
            txt(0).FieldText.Text = "Kari"
            LogScreenTests.Invoke(txt(0), "OnValidated", EventArgs.Empty)
            ' Once field 1 has text, validating it again clears its mark.
            Assert.Equal("", er.GetError(txt(0).FieldText))
        Finally
            frm.Dispose()
            ' Reloads the fields, since the flags above were changed only in memory.
            LoadFields()
        End Try
    End Sub

    <Fact>
    Public Sub Languages_AddedWithItsFieldTexts()
        LoadFields()
        Dim frm As New subfrmLanguage
        Try
            Assert.True(frm.AddLanguage(New CultureInfo("de")))
            ' A culture already there is not added twice.
            Assert.False(frm.AddLanguage(New CultureInfo("de")))
        Finally
            frm.Dispose()
        End Try

        ' Exactly one Culture row, so the refused second add wrote nothing.
        Assert.Equal(1, Count("select count(*) from Culture where CultureId = @V", "de"))
        ' The fixture has 16 fields, so one FieldText row each gives 16 rows for "de".
        Assert.Equal(16, Count("select count(*) from FieldText where Culture = @V", "de"))
        Dim fhRead As New Collections.FieldHolder
        Assert.True(fhRead.LoadLocalCultures())
        Assert.Contains("de", fhRead.Languages.Select(Function(l) l.ID))
        ' The shared language holder lists "de" as user-defined, so IndexOf finds it.
        Assert.True(lngH.IndexOf("de", Collections.LanguageHolder.LanguageType.UserDefined) >= 0)
    End Sub

    <Fact>
    Public Sub Relay_MissingPortIsReportedNotThrown()
        ' Communication is a single shared instance, so its serialIsOpen state is shared across
        ' tests.
        Dim usbcomm As Communication = Communication.Instance
        ' A port path that does not exist. openCOM reports the failure in the string it returns
        ' rather than throwing.
        Dim sResult As String = usbcomm.openCOM("/tmp/guestbook-no-such-port")
        Assert.False(usbcomm.serialIsOpen)
        ' The returned text begins the failure report with "Kunne ikke åpne".
        Assert.Contains("Kunne ikke åpne", sResult)
    End Sub

End Class
