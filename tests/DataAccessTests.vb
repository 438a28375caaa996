Imports System.Data.SqlClient
Imports System.Reflection
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' The program's data access classes against the SQL Server stand-in, one test per family that a
''' screen rests on. Needs the database fixture (signed in as sa, schema at version 20, the fields and
''' companies loaded, location "1").
''' </summary>
<Collection("Database")>
Public Class DataAccessTests

    <Fact>
    Public Sub Visits_SaveSearchCheckOutDelete()
        Dim oCompany As Company = NewCompany("Besøk AS")
        Dim sName As String = "Kari " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now,
                                      .CompanyId = oCompany.ID, .Value1 = "  " & sName & "  ", .Value2 = "Gammel"}
        Assert.True(VisitsDAC.SaveEntry(oVisit))
        ' A second save of the same Id updates the row.
        oVisit.Value2 = "Ny"
        Assert.True(VisitsDAC.SaveEntry(oVisit))

        ' The log screen's search: the text matches any value column or the company name.
        Dim oSearch As New Search With {.Text = sName}
        Dim cmd As SqlCommand = oSearch.MakeSearchCommand()
        cmd.Connection = ConnectionManager.GetConnection()
        Dim row As DataRow = Assert.Single(VisitsDAC.GetData(cmd).Tables(0).Rows.Cast(Of DataRow))
        Assert.Equal(oVisit.Id, row("Id"))
        Assert.Equal(sName, row("Value1"))
        Assert.Equal("Ny", row("Value2"))
        Assert.Equal("Besøk AS", row("Name"))

        Dim ids As New List(Of String) From {oVisit.Id}
        Assert.True(VisitsDAC.ChangeCheckState(ids, Entry.State.Departed))
        row = VisitsDAC.GetData(Entry.State.Departed).Tables(0).Rows.Find(oVisit.Id)
        Assert.NotNull(row)
        Assert.False(IsDBNull(row("OutDate")))
        Assert.Equal("Besøk AS", row("Company"))

        Assert.True(VisitsDAC.ChangeCheckState(ids, Entry.State.Deleted))
        cmd = oSearch.MakeSearchCommand()
        cmd.Connection = ConnectionManager.GetConnection()
        Assert.Empty(VisitsDAC.GetData(cmd).Tables(0).Rows)
        ' Nothing selected: no statement runs, and the reason is kept.
        Assert.False(VisitsDAC.ChangeCheckState(New List(Of String), Entry.State.Departed))
        Assert.False(String.IsNullOrEmpty(VisitsDAC.LastError))
    End Sub

    <Fact>
    Public Sub Companies_SaveLoadMagnetStripeDelete()
        Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Firma 1", .Location = "1",
                                          .Installation = "12", .Card = "0099", .Version = "1", .Separator = "-"c}
        Dim holder As New Collections.CompanyHolder
        holder.Save(oCompany)
        oCompany.Name = "Firma 2"
        holder.Save(oCompany)
        Assert.Same(holder, holder.LoadCompanies())
        Dim loaded As Company = holder(oCompany.ID)
        Assert.Equal("Firma 2", loaded.Name)
        Assert.True(loaded.SCRPlassering > 0)

        ' The magnetic stripe comes from the stored card number, which then moves on by one.
        Assert.Equal("12-0099-1", loaded.GenerateMagnetStripe())
        Assert.Equal("12-0100-1", loaded.GenerateMagnetStripe())
        ' Installation and version left out are stored as NULL and come out empty.
        oCompany.Installation = Nothing
        oCompany.Version = Nothing
        holder.Save(oCompany)
        Assert.Equal("-0099-", loaded.GenerateMagnetStripe())

        ' A company removed from the holder is deleted on save, with its employees (an Id not
        ' found reads back as a new employee with an Id of its own).
        Dim oEmployee As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Ola Ansatt", .CompanyId = oCompany.ID}
        EmployeeDAC.Save(oEmployee)
        holder.Remove(oCompany.ID)
        holder.SaveCompanies()
        Assert.False(holder.LoadCompanies().ContainsKey(oCompany.ID))
        Assert.NotEqual(oEmployee.Id, EmployeeDAC.GetEmployee(oEmployee.Id).Id)
    End Sub

    ''' <summary>
    ''' Stripes made for one company by several clients at once each get a card number of their own.
    ''' </summary>
    <Fact>
    Public Sub Companies_MagnetStripesMadeAtOnceAreUnique()
        Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Kort AS", .Location = "1",
                                          .Installation = "12", .Card = "0001", .Version = "1", .Separator = "-"c}
        Dim holder As New Collections.CompanyHolder
        holder.Save(oCompany)
        Dim tasks As Task(Of String)() = Enumerable.Range(0, 8).Select(Function(i) Task.Factory.StartNew(
            Function() New Company With {.ID = oCompany.ID}.GenerateMagnetStripe(), TaskCreationOptions.LongRunning)).ToArray()
        Dim lStripes As String() = Task.WhenAll(tasks).Result
        Assert.Equal(8, lStripes.Distinct().Count())
        Assert.Equal("12-0009-1", New Company With {.ID = oCompany.ID}.GenerateMagnetStripe())
    End Sub

    <Fact>
    Public Sub Employees_SaveGetSearchDelete()
        Dim oCompany As Company = NewCompany("Ansatte AS")
        Dim oEmployee As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Per Hansen", .FirstName = "Per", .LastName = "Hansen",
                                            .Title = "Leder", .Mobile = "+4790000000", .MailAddress = "per@example.no", .CompanyId = oCompany.ID}
        EmployeeDAC.Save(oEmployee)
        ' A second save of the same Id updates the row.
        oEmployee.Title = "Daglig leder"
        EmployeeDAC.Save(oEmployee)

        Dim loaded As Employee = EmployeeDAC.GetEmployee(oEmployee.Id)
        Assert.Equal("Per Hansen", loaded.Name)
        Assert.Equal("Daglig leder", loaded.Title)
        Assert.Equal("+4790000000", loaded.Mobile)
        Assert.Equal(oCompany.ID, loaded.CompanyId)

        ' The employee screen's search, with the company name through the join.
        Dim row As DataRow = EmployeeDAC.GetData(New SearchEmployee With {.Text = "Daglig"}).Tables(0).Rows.Find(oEmployee.Id)
        Assert.NotNull(row)
        Assert.Equal("Ansatte AS", row("CompanyName"))
        Assert.Contains(EmployeeDAC.GetList(oCompany.ID), Function(e) e.Id = oEmployee.Id)
        ' An employee saved without a registration date is listed too.
        Dim oUndated As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Uten dato", .CompanyId = oCompany.ID, .RegDate = Nothing}
        EmployeeDAC.Save(oUndated)
        Assert.NotNull(EmployeeDAC.GetData(New SearchEmployee With {.Text = "Uten dato"}).Tables(0).Rows.Find(oUndated.Id))
        Assert.True(EmployeeDAC.Delete(oUndated.Id))

        Assert.True(EmployeeDAC.Delete(oEmployee.Id))
        Assert.NotEqual(oEmployee.Id, EmployeeDAC.GetEmployee(oEmployee.Id).Id)
    End Sub

    ''' <summary>
    ''' A row deleted in the dataset a search loaded is deleted from the table by SaveData.
    ''' </summary>
    <Fact>
    Public Sub Employees_DataSetDeletionSaved()
        Dim oCompany As Company = NewCompany("Tabell AS")
        Dim oEmployee As New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Kari Tabell", .CompanyId = oCompany.ID}
        EmployeeDAC.Save(oEmployee)
        Dim ds As DataSet = EmployeeDAC.GetData(New SearchEmployee With {.Text = "Kari Tabell"})
        ds.Tables(0).Rows.Find(oEmployee.Id).Delete()
        EmployeeDAC.SaveData(ds)
        Assert.NotEqual(oEmployee.Id, EmployeeDAC.GetEmployee(oEmployee.Id).Id)
    End Sub

    <Fact>
    Public Sub Settings_SaveLoad()
        Dim original As Settings = SettingsDAC.Load()
        Dim changed As Settings = SettingsDAC.Load()
        changed.AutoCheckOut = True
        changed.AutoCheckoutValue = 18
        changed.PrintParkingField = "Bil"
        changed.SelfServiceStartupLng = ""
        Try
            SettingsDAC.Save(changed)
            Dim loaded As Settings = SettingsDAC.Load()
            Assert.True(loaded.AutoCheckOut)
            Assert.Equal(18, loaded.AutoCheckoutValue)
            Assert.Equal("Bil", loaded.PrintParkingField)
            ' An empty kiosk language is stored as Norwegian.
            Assert.Equal("no", loaded.SelfServiceStartupLng)
        Finally
            SettingsDAC.Save(original)
        End Try
    End Sub

    ''' <summary>
    ''' A location deleted by a save is gone from the list the set-up screen reads when it opens
    ''' again, so saving that list goes through and does not bring the location back.
    ''' </summary>
    <Fact>
    Public Sub Locations_DeletedLocationStaysDeleted()
        LocationDAC.Load()
        Dim lLocs As New List(Of Location)(LocationDAC.LocationList)
        Dim oLoc As New Location With {.Name = "Filial " & Guid.NewGuid.ToString("N").Substring(0, 8)}
        lLocs.Add(oLoc)
        LocationDAC.Save(lLocs)
        lLocs.Remove(oLoc)
        LocationDAC.Save(lLocs)

        LocationDAC.Save(LocationDAC.LocationList)
        Using con As SqlConnection = ConnectionManager.GetConnection()
            Dim cmd As New SqlCommand("Select Count(*) From Location Where ID = @ID", con)
            cmd.Parameters.AddWithValue("@ID", oLoc.Id)
            Assert.Equal(0, CInt(cmd.ExecuteScalar()))
        End Using
    End Sub

    ''' <summary>
    ''' A setting kept in the ini file beside the program: written as the main window closes, read
    ''' again as the next start loads that file.
    ''' </summary>
    <Fact>
    Public Sub SettingsIni_WrittenOnClosingIsReadAtTheNextStart()
        Dim oSettings = Global.Guestbook.My.MySettings.Default
        Dim bShown As Boolean = oSettings.DisplayEvacButton
        Dim iGuestSize As Short = oSettings.GuestListFontSize, iEmployeeSize As Short = oSettings.EmployeeListFontSize
        Dim frm As New MDIMain()
        Try
            oSettings.DisplayEvacButton = Not bShown
            ' The employee list keeps a font size of its own, apart from the guest list's.
            oSettings.GuestListFontSize = 9
            oSettings.EmployeeListFontSize = 12
            GetType(MDIMain).GetMethod("MDIMain_FormClosing", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, New FormClosingEventArgs(CloseReason.UserClosing, False)})
            oSettings.DisplayEvacButton = bShown
            oSettings.EmployeeListFontSize = iEmployeeSize
            Types.Settings.Load()
            Assert.Equal(Not bShown, oSettings.DisplayEvacButton)
            Assert.Equal(9S, oSettings.GuestListFontSize)
            Assert.Equal(12S, oSettings.EmployeeListFontSize)
        Finally
            oSettings.DisplayEvacButton = bShown
            oSettings.GuestListFontSize = iGuestSize
            oSettings.EmployeeListFontSize = iEmployeeSize
            oSettings.Save()
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Alerts_SaveLoad()
        Assert.True(AlertsDAC.LoadSettings())
        With alertActions
            .SMTPServer = "127.0.0.1"
            .MailSubject = "Besøk"
            .SendMailOnCheckIn = True
            .Provider = "1"
            .Password = "hemmelig"
            .AlertExcludeMinutes = 0
        End With
        Try
            AlertsDAC.SaveAlerts(alertActions)
            alertActions = New Alerts
            Assert.True(AlertsDAC.LoadSettings())
            Assert.Equal(1, alertActions.ID)
            Assert.Equal("127.0.0.1", alertActions.SMTPServer)
            Assert.Equal("Besøk", alertActions.MailSubject)
            Assert.True(alertActions.SendMailOnCheckIn)
            Assert.False(alertActions.SendMailOnRegistration)
            ' The SMS password is stored encrypted and read back in clear.
            Assert.Equal("hemmelig", alertActions.Password)
        Finally
            alertActions.SendMailOnCheckIn = False
            AlertsDAC.SaveAlerts(alertActions)
        End Try
    End Sub

    <Fact>
    Public Sub Barcodes_SettingsAndUniqueIncreasingCodes()
        BarcodeDAC.SaveSettings(New Barcodes With {.ID = 1, .SelfCheckIn = BARCODE_ACTION_CHECKIN, .AdminCheckOut = BARCODE_ACTION_CHECKOUT})
        barcodeActions = New Barcodes
        Assert.True(BarcodeDAC.LoadSettings())
        Assert.Equal(BARCODE_ACTION_CHECKIN, barcodeActions.SelfCheckIn)
        Assert.Equal(BARCODE_ACTION_CHECKOUT, barcodeActions.AdminCheckOut)
        Assert.Equal(0S, barcodeActions.AdminCheckIn)
        ' Back to no actions, as the schema leaves it.
        BarcodeDAC.SaveSettings(New Barcodes With {.ID = 1})
        Assert.True(BarcodeDAC.LoadSettings())

        Dim iFirst As Long = CLng(Barcodes.CreateBarcode())
        Dim iSecond As Long = CLng(Barcodes.CreateBarcode())
        Assert.True(iSecond > iFirst)
        ' ReadBarcode shows the next code without taking it; a code a visit already holds is
        ' skipped.
        Dim iNext As Long = CLng(Barcodes.ReadBarcode())
        Assert.Equal(iNext, CLng(Barcodes.ReadBarcode()))
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .Barcode = CStr(iNext)}
        Assert.True(VisitsDAC.SaveEntry(oVisit))
        Assert.True(CLng(Barcodes.CreateBarcode()) > iNext)

        ' Reset numbers every visit anew from 1001 and goes on after the last.
        Assert.Empty(CloseDialogs(Sub() Barcodes.ResetBarcodes()))
        Dim lCodes As New List(Of Long)
        Using con As SqlConnection = ConnectionManager.GetConnection()
            Using rd As SqlDataReader = New SqlCommand("Select Barcode From VisitInfo", con).ExecuteReader()
                While rd.Read
                    lCodes.Add(CLng(rd(0)))
                End While
            End Using
        End Using
        Assert.Equal(lCodes.Count, lCodes.Distinct.Count)
        Assert.Equal(1001L, lCodes.Min)
        Assert.Equal(lCodes.Max + 1, CLng(Barcodes.CreateBarcode()))
    End Sub

    <Fact>
    Public Sub SavedSearches_SaveLoadReplaceDelete()
        Dim oCompany As Company = NewCompany("Søk AS")
        Dim oSearch As New Search With {.Id = Guid.NewGuid.ToString, .Name = "Mine søk", .Text = "Kari", .State = "1",
                                        .StateMatchMode = StateMatchType.NotEqual, .Company = oCompany}
        Assert.True(SearchDAC.SaveSearch(oSearch))
        ' A typed "&" (the stored separator) and "%" keep every part in its place.
        oSearch.Text = "Ola & Kari"
        oSearch.FieldValue = "50% & mer"
        oSearch.Arrangement = "Møte&lunsj"
        Assert.True(SearchDAC.SaveSearch(oSearch))

        Dim col As List(Of Search) = Nothing
        Assert.True(SearchDAC.LoadSearches(col))
        Dim loaded As Search = Assert.Single(col, Function(s) s.Id = oSearch.Id)
        Assert.Equal("Mine søk", loaded.Name)
        Assert.Equal("Ola & Kari", loaded.Text)
        Assert.Equal("50% & mer", loaded.FieldValue)
        Assert.Equal("Møte&lunsj", loaded.Arrangement)
        Assert.Equal("1", loaded.State)
        Assert.Equal(CStr(StateMatchType.NotEqual), loaded.StateMatchMode)
        Assert.Equal(oCompany.ID, loaded.Company.ID)

        Assert.True(SearchDAC.DeleteSearch(oSearch.Id))
        Assert.True(SearchDAC.LoadSearches(col))
        Assert.DoesNotContain(col, Function(s) s.Id = oSearch.Id)
    End Sub

    <Fact>
    Public Sub Licence_DefaultRowIsEmptyAndRegisterUpdatesIt()
        Dim lic As LicenceKey = LicenseDAC.GetLicense()
        Assert.Equal("", lic.Key)
        Assert.Equal("", lic.Company)
        Try
            ' A key that is no licence: stored and read back as typed, and still refused.
            LicenseDAC.RegisterLicense(New LicenceKey("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY") With {.Company = "Test AS"})
            lic = LicenseDAC.GetLicense()
            Assert.Equal("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY", lic.Key)
            Assert.Equal("Test AS", lic.Company)
            Assert.ThrowsAny(Of Exception)(Sub() lic.ValidateKey())
            Assert.Equal(License.KeyStatus.Locked, lic.Status)
        Finally
            LicenseDAC.RegisterLicense(New LicenceKey("") With {.Company = ""})
        End Try
        Assert.Equal("", LicenseDAC.GetLicense().Key)
    End Sub

    <Fact>
    Public Sub AddUser_SqlLoginSignsIn()
        ' A new SQL login through the add-user form, then a sign-in with it.
        Dim sLogin As String = "gjest" & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' A mistyped confirmation is refused with a message, and no user is made.
        Assert.Single(CloseDialogs(Sub() AddUser(sLogin, "Hemmelig1", "Feil")))
        Assert.Equal(0, UserCount(sLogin))
        Assert.Empty(CloseDialogs(Sub() AddUser(sLogin, "Hemmelig1", "Hemmelig1")))
        Assert.Equal(1, UserCount(sLogin))
        ' The same user a second time is refused.
        Assert.Single(CloseDialogs(Sub() AddUser(sLogin, "Hemmelig1", "Hemmelig1")))
        Assert.Equal(1, UserCount(sLogin))
        Assert.Empty(CloseDialogs(Sub() AddUser(sLogin & "b", "Hemmelig;1", "Hemmelig;1")))

        Try
            ConnectionManager.Username = sLogin
            ConnectionManager.Password = "Hemmelig1"
            ConnectionManager.MakeConnectionString()
            Using con As SqlConnection = ConnectionManager.GetConnection()
                Dim cmd As New SqlCommand("Select Name From Users Where UserId = @uid", con)
                cmd.Parameters.AddWithValue("@uid", sLogin)
                Assert.Equal("Gjest Bruker", cmd.ExecuteScalar())
            End Using
            ConnectionManager.Password = "Feil"
            ConnectionManager.MakeConnectionString()
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() ConnectionManager.GetConnection())
            Assert.Equal(18456, ex.Number)
            ' A password with a semicolon signs in as typed.
            ConnectionManager.Username = sLogin & "b"
            ConnectionManager.Password = "Hemmelig;1"
            ConnectionManager.MakeConnectionString()
            ConnectionManager.GetConnection().Close()
        Finally
            ConnectionManager.Username = "sa"
            ConnectionManager.Password = "Passw0rd"
            ConnectionManager.MakeConnectionString()
        End Try
    End Sub

    <Fact>
    Public Sub BadSql_RaisesSqlErrorThroughTheHandlers()
        Using con As SqlConnection = ConnectionManager.GetConnection()
            Dim ex As SqlException = Assert.Throws(Of SqlException)(Function() New SqlCommand("Select * From Besokende", con).ExecuteReader())
            Assert.Equal(208, ex.Number)
            ' The connection stays usable after the error.
            Assert.Equal(1, CInt(New SqlCommand("Select Count(*) From License", con).ExecuteScalar()))
        End Using

        ' A DAC that logs and rethrows, and one that logs and returns False with the message kept.
        Dim cmd As New SqlCommand("Select Feil From VisitInfo") With {.Connection = ConnectionManager.GetConnection()}
        Assert.Equal(207, Assert.Throws(Of SqlException)(Sub() VisitsDAC.GetData(cmd)).Number)
        Assert.False(VisitsDAC.ExecuteQuery("Update Besokende Set Status = 1", 0))
        Assert.Contains("Besokende", VisitsDAC.LastError)

        ' No connection to be had: the reads that log and go on do so.
        Try
            ConnectionManager.Password = "Feil"
            ConnectionManager.MakeConnectionString()
            Assert.False(AlertsDAC.LoadSettings())
            Assert.False(String.IsNullOrEmpty(AlertsDAC.LastError))
            Assert.Empty(EmployeeSkipData.GetData("1").Tables)
        Finally
            ConnectionManager.Password = "Passw0rd"
            ConnectionManager.MakeConnectionString()
        End Try
    End Sub

    ''' <summary>The add-user form filled in for a SQL login, and its Save button's handler.</summary>
    Private Shared Sub AddUser(ByVal sLogin As String, ByVal sPwd As String, ByVal sConfirm As String)
        Using frm As New frmAddUser()
            frm.txtUID.Text = sLogin
            frm.txtName.Text = "Gjest Bruker"
            frm.rbSQLAuthorize.Checked = True
            frm.txtPWD.Text = sPwd
            frm.txtPWDConfirm.Text = sConfirm
            GetType(frmAddUser).GetMethod("btnSave_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
        End Using
    End Sub

    Private Shared Function UserCount(ByVal sLogin As String) As Integer
        Using con As SqlConnection = ConnectionManager.GetConnection()
            Dim cmd As New SqlCommand("Select Count(*) From Users Where UserId = @uid", con)
            cmd.Parameters.AddWithValue("@uid", sLogin)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

End Class
