Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' The sign-in dialog, the licence screen, the employee register, the
''' import of employees from the directory and the info screen, on the database fixture. The
''' directory is Debian's slapd, which the directory test starts on a free port of 127.0.0.1.
''' </summary>
<Collection("Database")>
Public Class AdminTests

#Region " Helpers "

    ''' <summary>
    ''' Runs action while a timer answers each modal form it opens. A message box is noted and
    ''' answered Yes where it asks, else closed. The program's own dialogs go to fill once no message
    ''' box is open (a dialog still loading may wait on one), posted to the form so the timer goes
    ''' on answering the boxes fill opens, and not again while fill runs.
    ''' </summary>
    Private Shared Function Answering(ByVal action As Action, ByVal fill As Action(Of Form)) As List(Of String)
        Dim lMessages As New List(Of String)
        Dim hBusy As New HashSet(Of Form)
        Dim IsBox As Func(Of Form, Boolean) = Function(f) f.GetType.Assembly IsNot GetType(MDIMain).Assembly
        Answer(action, Sub(f)
                           If IsBox(f) Then
                               lMessages.Add(If(BoxText(f), f.Text))
                               Dim fiButtons As FieldInfo = f.GetType.GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic)
                               Dim oButtons As Object = If(fiButtons Is Nothing, Nothing, fiButtons.GetValue(f))
                               If {MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel}.Contains(If(oButtons, MessageBoxButtons.OK)) Then f.DialogResult = DialogResult.Yes Else f.Close()
                           ElseIf Not hBusy.Contains(f) AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(o) o.Modal AndAlso IsBox(o)) Then
                               hBusy.Add(f)
                               f.BeginInvoke(New MethodInvoker(Sub()
                                                                   Try
                                                                       fill(f)
                                                                   Finally
                                                                       hBusy.Remove(f)
                                                                   End Try
                                                               End Sub))
                           End If
                       End Sub)
        Return lMessages
    End Function

    ''' <summary>Calls a form's Private event handler, as a click on the control would.</summary>
    Private Shared Sub Click(ByVal frm As Form, ByVal sHandler As String)
        frm.GetType.GetMethod(sHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The program's main window. Its Load is the start-up the fixture has already done (sign-in,
    ''' database update, loading), so it is taken off before the window is first shown.
    ''' </summary>
    Friend Shared Function MainWindow() As MDIMain
        Dim main As MDIMain = Global.Guestbook.My.MyProject.Forms.MDIMain
        GetType(Form).GetEvent("Load").RemoveEventHandler(main, [Delegate].CreateDelegate(GetType(EventHandler), main, "MDIMain_Load"))
        Return main
    End Function

    Private Shared Function Unique() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

#End Region

#Region " Sign-in "

    ''' <summary>The ini as an earlier sign-in with a SQL login leaves it beside the fixture's.</summary>
    Private Shared Sub SqlLoginIni()
        Dim sIni As String = My.Application.Info.DirectoryPath & "\Guestbook.ini"
        Ini.WriteIni(sIni, "Data", "DontShowLogin", "False")
        Ini.WriteIni(sIni, "Data", "Remember", "False")
    End Sub

    ''' <summary>
    ''' Signs in through the login dialog as MDIMain_Load shows it: SQL login from the ini, name
    ''' and password typed, and the program's connection then opens the database.
    ''' </summary>
    <Fact>
    Public Sub SignIn_TypedLoginConnects()
        SqlLoginIni()
        Dim res As DialogResult
        Dim frm As New frmLogin
        Try
            Dim lMessages As List(Of String) = Answering(Sub() res = frm.ShowDialog(),
                                                         Sub(f)
                                                             Assert.True(frm.chkTrusted.Checked)
                                                             frm.UsernameTextBox.Text = "sa"
                                                             frm.PasswordTextBox.Text = "Passw0rd"
                                                             frm.OK.PerformClick()
                                                         End Sub)
            Assert.Empty(lMessages)
            Assert.Equal(DialogResult.OK, res)
            Using con As SqlConnection = ConnectionManager.GetConnection()
                Assert.Equal(ConnectionState.Open, con.State)
                Assert.Equal("Guestbook", con.Database)
            End Using
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A wrong password keeps the dialog open with the program's message and the server's reason;
    ''' the fourth failure cancels the dialog (and so the start).
    ''' </summary>
    <Fact>
    Public Sub SignIn_WrongPasswordIsRefusedAndTheFourthTryCancels()
        SqlLoginIni()
        Dim iTries As Integer = 0
        Dim res As DialogResult
        Dim frm As New frmLogin
        Try
            Dim lMessages As List(Of String) = Answering(Sub() res = frm.ShowDialog(),
                                                         Sub(f)
                                                             iTries += 1
                                                             If iTries > 6 Then f.Close() : Return
                                                             frm.UsernameTextBox.Text = "sa"
                                                             frm.PasswordTextBox.Text = "Feil" & Unique()
                                                             frm.OK.PerformClick()
                                                         End Sub)
            Assert.Equal(DialogResult.Cancel, res)
            Assert.Equal(4, iTries)
            Assert.Equal(4, lMessages.Count)
            Assert.All(lMessages, Sub(s) Assert.StartsWith(Global.Guestbook.My.Resources.ERR_DB_UNABLETO_OPEN & Environment.NewLine & "Login failed for user 'sa'.", s))
        Finally
            frm.Dispose()
            ConnectionManager.Password = "Passw0rd"
            ConnectionManager.MakeConnectionString()
        End Try
    End Sub

#End Region

#Region " Licence screen "

    ''' <summary>
    ''' A made-up key on the licence screen, opened from the main window's menu, is refused with the
    ''' screen's invalid-licence message and not stored; Continue stays off and the main window locked.
    ''' </summary>
    <Fact>
    Public Sub Licence_InvalidKeyIsRefusedAndTheProgramStaysLocked()
        Dim main As MDIMain = MainWindow()
        Dim lkStored As LicenceKey = LicenseDAC.GetLicense()
        Try
            ' The screen validates the stored (empty) licence, which may say so in a message box.
            CloseDialogs(Sub() Click(main, "mnuLicense_Click"))
            Dim frm As subfrmLicence = Global.Guestbook.My.MyProject.Forms.subfrmLicence
            frm.txtCompany.Text = "Test AS"
            frm.txtLicence.Text = "ABCD-EFGH-IJKL-MNOP-QRST"
            Dim lMessages As List(Of String) = CloseDialogs(Sub() Click(frm, "btnUseLicence_Click"))

            Assert.Equal({"Guestbook: " & PMSG(Global.Guestbook.My.Resources.ERR_APP_INVALIDLICENCE, "")}, lMessages.Where(Function(s) s.StartsWith("Guestbook:")))
            Assert.StartsWith(PMSG(Global.Guestbook.My.Resources.LICENSE_INVALID, ""), frm.lblLicence.Text)
            Assert.False(frm.btnContinue.Enabled)
            Assert.All(main.Controls.Cast(Of Control).Where(Function(c) Not TypeOf c Is MdiClient), Sub(c) Assert.False(c.Enabled))

            Dim lk As LicenceKey = LicenseDAC.GetLicense()
            Assert.Equal(lkStored.Key, lk.Key)
            Assert.Equal(lkStored.Company, lk.Company)
        Finally
            Global.Guestbook.My.MyProject.Forms.subfrmLicence = Nothing
            UnLockApplication()
            LicenseDAC.RegisterLicense(New LicenceKey("") With {.Company = ""})
        End Try
    End Sub

#End Region

#Region " Employee register "

    ''' <summary>
    ''' A new employee through the register's New button and its dialog, opened with the licence a
    ''' valid key leaves: OK reads the stored key again (barcode check) and refuses it before it
    ''' saves. Saved as OK saves it after that check, the employee is found again by the search and
    ''' deleted from the list after the question is answered Yes.
    ''' </summary>
    <Fact>
    Public Sub Employees_NewSearchDelete()
        Dim oCompany As Company = NewCompany("Ansatt AS")
        Dim sLast As String = "Hansen" & Unique()
        Dim frm As New subfrmEmployee
        Dim exOk As Exception = Nothing
        Try
            Assert.Empty(Answering(Sub() frm.Show(), Nothing))
            GetType(frmNewEmployee).GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Global.Guestbook.My.MyProject.Forms.frmNewEmployee, ValidLicence())
            Dim lMessages As List(Of String) = Answering(Sub() Click(frm, "btnNew_Click"),
                                                         Sub(f)
                                                             Dim dlg As frmNewEmployee = CType(f, frmNewEmployee)
                                                             dlg.cboCompany.SelectedItem = colCompanies(oCompany.ID)
                                                             ' Typed as a user types: each box has the focus while it is filled.
                                                             For Each kv In {Tuple.Create(dlg.txtFirstName, "Per"), Tuple.Create(dlg.txtLastName, sLast),
                                                                             Tuple.Create(dlg.txtTitle, "Daglig leder"), Tuple.Create(dlg.txtMobile, "90000002")}
                                                                 kv.Item1.Focus()
                                                                 kv.Item1.Text = kv.Item2
                                                             Next
                                                             dlg.btnOk.Focus()
                                                             Try
                                                                 dlg.btnOk.PerformClick()
                                                             Catch ex As Exception
                                                                 exOk = ex
                                                             End Try
                                                             ' Behind the check: the save OK makes once it has passed.
                                                             EmployeeDAC.Save(dlg.EmployeeData)
                                                             dlg.btnCancel.PerformClick()
                                                         End Sub)
            ' The stored licence is the empty one (none may be made): the barcode check's
            ' validations of it say so, and nothing else is shown.
            Assert.All(lMessages, Sub(sMsg) Assert.Equal("Invalid options string entered", sMsg))
            Assert.IsType(Of LicenseKeyException)(exOk)
            Dim oSaved As Employee = Assert.Single(EmployeeDAC.GetList(oCompany.ID))
            Assert.Equal("Per " & sLast, oSaved.Name)
            Assert.Equal("Daglig leder", oSaved.Title)
            Assert.Equal("90000002", oSaved.Mobile)

            frm.txtSearchText.Text = sLast
            Click(frm, "btnSearch_Click")
            Dim rw As DataGridViewRow = Assert.Single(frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
            Assert.Equal(oSaved.Id, CStr(rw.Cells("Id").Value))
            Assert.Equal("Ansatt AS", CStr(rw.Cells("CompanyName").Value))

            frm.ListDataGridView.ClearSelection()
            rw.Selected = True
            lMessages = Answering(Sub() Click(frm, "btnDelete_Click"), Nothing)
            Assert.Single(lMessages)
            Assert.Empty(EmployeeDAC.GetList(oCompany.ID))
            Assert.Empty(frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
        Finally
            frm.Dispose()
            Global.Guestbook.My.MyProject.Forms.frmNewEmployee = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The search tab with a company and its match mode picked: of three employees found by the same
    ''' text, only the one at that company is listed, and with mode 2 (is empty) only the one with no
    ''' company.
    ''' </summary>
    <Fact>
    Public Sub Employees_SearchByCompanyAndMode()
        Dim sKey As String = Unique()
        Dim oCompany As Company = NewCompany("Søk AS")
        For Each c As Company In {oCompany, NewCompany("Annen AS"), New Company With {.Name = "Uten firma"}}
            EmployeeDAC.Save(New Employee With {.Id = Guid.NewGuid.ToString, .Name = c.Name & " " & sKey, .CompanyId = c.ID})
        Next
        Dim frm As New subfrmEmployee
        Try
            Answering(Sub() frm.Show(), Nothing)
            frm.txtSearchText.Text = sKey
            frm.cboCompany.SelectedValue = oCompany.ID
            frm.cboCompanyMode.SelectedIndex = 0
            Click(frm, "btnRunSearch_Click")
            Dim rw As DataGridViewRow = Assert.Single(frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
            Assert.Equal(oCompany.ID, CStr(rw.Cells("CompanyId").Value))
            frm.cboCompanyMode.SelectedIndex = 2
            Click(frm, "btnRunSearch_Click")
            rw = Assert.Single(frm.ListDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow))
            Assert.Equal("Uten firma " & sKey, CStr(rw.Cells("Name").Value))
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The register's copy to the clipboard once the list is sorted by name: one selected row gives
    ''' that employee, all three rows give the three, one after the other with no blank line between.
    ''' </summary>
    <Fact>
    Public Sub Employees_CopyToClipboardAfterSorting()
        Dim oCompany As Company = NewCompany("Kopi AS")
        Dim sKey As String = Unique()
        Dim sNames As String() = {"Anne " & sKey, "Bente " & sKey, "Cato " & sKey}
        For Each sName As String In sNames
            EmployeeDAC.Save(New Employee With {.Id = Guid.NewGuid.ToString, .Name = sName, .CompanyId = oCompany.ID})
        Next
        Dim frm As New subfrmEmployee
        Try
            Answering(Sub() frm.Show(), Nothing)
            frm.txtSearchText.Text = sKey
            Click(frm, "btnSearch_Click")
            Dim g As DataGridView = frm.ListDataGridView
            Assert.Equal(3, g.RowCount)
            ' Sorted so that the row found first no longer comes first.
            Dim sFound As String = CStr(g.Rows(0).Cells("Name").Value)
            g.Sort(g.Columns("Name"), ComponentModel.ListSortDirection.Descending)
            If CStr(g.Rows(0).Cells("Name").Value) = sFound Then g.Sort(g.Columns("Name"), ComponentModel.ListSortDirection.Ascending)
            g.ClearSelection()
            g.Rows(0).Selected = True
            Assert.Empty(Answering(Sub() frm.CopyToClipBoardAsText(), Nothing))
            Assert.Contains(CStr(g.Rows(0).Cells("Name").Value), Clipboard.GetText())
            Assert.DoesNotContain(sFound, Clipboard.GetText())

            g.SelectAll()
            Assert.Empty(Answering(Sub() frm.CopyToClipBoardAsText(), Nothing))
            Dim sText As String = Clipboard.GetText()
            Assert.All(sNames, Sub(sName) Assert.Contains(sName, sText))
            Assert.DoesNotContain(Environment.NewLine & Environment.NewLine, sText)
        Finally
            frm.Dispose()
        End Try
    End Sub

#End Region

#Region " Employees from the directory "

    ''' <summary>
    ''' Starts Debian's slapd on a free port of 127.0.0.1 in its own folder, with the directory
    ''' attributes the program reads that are not in the standard schemas (the Active Directory
    ''' ones, with their AD OIDs) and the given entries under dc=guestbook,dc=test. The caller
    ''' ends the process.
    ''' </summary>
    Private Shared Function StartDirectory(ByVal sFolder As String, ByVal sEntries As String, ByRef iPort As Integer) As Process
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        iPort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Directory.CreateDirectory(Path.Combine(sFolder, "db"))
        Dim sSchema As String = Path.Combine(sFolder, "ad.schema")
        File.WriteAllText(sSchema, String.Join(vbLf,
            "attributetype ( 1.2.840.113556.1.4.221 NAME 'sAMAccountName' SYNTAX 1.3.6.1.4.1.1466.115.121.1.15 SINGLE-VALUE )",
            "attributetype ( 1.2.840.113556.1.4.656 NAME 'userPrincipalName' SYNTAX 1.3.6.1.4.1.1466.115.121.1.15 SINGLE-VALUE )",
            "attributetype ( 1.2.840.113556.1.4.35 NAME 'employeeID' SYNTAX 1.3.6.1.4.1.1466.115.121.1.15 SINGLE-VALUE )",
            "attributetype ( 1.2.840.113556.1.2.141 NAME 'department' SYNTAX 1.3.6.1.4.1.1466.115.121.1.15 SINGLE-VALUE )",
            "attributetype ( 1.2.840.113556.1.2.464 NAME 'wWWHomePage' SYNTAX 1.3.6.1.4.1.1466.115.121.1.15 SINGLE-VALUE )",
            "objectclass ( 1.3.6.1.4.1.4203.666.100.1 NAME 'adUser' AUXILIARY MAY ( sAMAccountName $ userPrincipalName $ employeeID $ department $ wWWHomePage ) )", ""))
        Dim sConf As String = Path.Combine(sFolder, "slapd.conf")
        File.WriteAllText(sConf, String.Join(vbLf,
            "include /etc/ldap/schema/core.schema", "include /etc/ldap/schema/cosine.schema",
            "include /etc/ldap/schema/inetorgperson.schema", "include " & sSchema,
            "pidfile " & Path.Combine(sFolder, "slapd.pid"), "modulepath /usr/lib/ldap", "moduleload back_mdb",
            "database mdb", "suffix ""dc=guestbook,dc=test""", "rootdn ""cn=admin,dc=guestbook,dc=test""",
            "rootpw Hemmelig1", "directory " & Path.Combine(sFolder, "db"), ""))
        Dim sLdif As String = Path.Combine(sFolder, "entries.ldif")
        File.WriteAllText(sLdif, "dn: dc=guestbook,dc=test" & vbLf & "objectClass: dcObject" & vbLf & "objectClass: organization" & vbLf &
                                 "o: Guestbook" & vbLf & "dc: guestbook" & vbLf & vbLf & sEntries)
        Using pAdd As Process = Process.Start(New ProcessStartInfo("/usr/sbin/slapadd", "-f " & sConf & " -l " & sLdif) With {.UseShellExecute = False})
            pAdd.WaitForExit()
            Assert.Equal(0, pAdd.ExitCode)
        End Using
        Dim p As Process = Process.Start(New ProcessStartInfo("/usr/sbin/slapd", "-d 0 -f " & sConf & " -h ldap://127.0.0.1:" & iPort & "/") With {.UseShellExecute = False})
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", iPort)
                End Using
                Return p
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        p.Kill()
        Throw New Exception("slapd did not start")
    End Function

    Private Shared Function Person(ByVal sCn As String, ParamArray sValues() As String) As String
        Return "dn: cn=" & sCn & ",dc=guestbook,dc=test" & vbLf & "objectClass: inetOrgPerson" & vbLf & "objectClass: adUser" & vbLf &
               "cn: " & sCn & vbLf & String.Join(vbLf, sValues) & vbLf & vbLf
    End Function

    ''' <summary>
    ''' The synchronisation MDIMain_Load runs for a company set to synchronise: the people of the
    ''' directory become its employees (by account name, else principal name), a skipped account
    ''' is left out, an employee whose account left the directory is deleted, a manual one kept.
    ''' </summary>
    <Fact>
    Public Sub Directory_SynchronizeMakesEmployeesOfThePeople()
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "guestbook-ldap-" & Unique())
        Dim iPort As Integer
        Dim pSlapd As Process = StartDirectory(sFolder,
            Person("Kari Nordmann", "sn: Nordmann", "givenName: Kari", "displayName: Kari Nordmann", "sAMAccountName: kari",
                   "employeeID: 1001", "department: Resepsjon", "title: Leder", "telephoneNumber: 22000001", "mobile: 90000001",
                   "mail: kari@guestbook.test", "wWWHomePage: http://guestbook.test/kari") &
            Person("Ola Hansen", "sn: Hansen", "givenName: Ola", "displayName: Ola Hansen", "userPrincipalName: ola@guestbook.test") &
            Person("Skjult Person", "sn: Person", "sAMAccountName: skjult"), iPort)
        Try
            Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Katalog AS", .Location = "1",
                                              .Synchronize = True, .Schema = True, .SchemaPath = "127.0.0.1:" & iPort & "/dc=guestbook,dc=test",
                                              .Login = True, .UserName = "cn=admin,dc=guestbook,dc=test", .Password = "Hemmelig1",
                                              .ObjectCategory = True, .ObjectCategoryName = "(objectClass=person)"}
            colCompanies.Save(oCompany)
            EmployeeDAC.Save(New Employee With {.Id = Guid.NewGuid.ToString, .UserName = "sluttet", .Name = "Sluttet Ansatt", .CompanyId = oCompany.ID})
            EmployeeDAC.Save(New Employee With {.Id = Guid.NewGuid.ToString, .Name = "Manuell Ansatt", .CompanyId = oCompany.ID})
            Using cmd As New SqlCommand("Insert into EmployeeSkip (UserId, Company, Name) Values (@Id, @Company, @Name)", ConnectionManager.GetConnection)
                cmd.Parameters.AddWithValue("@Id", "skjult")
                cmd.Parameters.AddWithValue("@Company", oCompany.ID)
                cmd.Parameters.AddWithValue("@Name", "Skjult Person")
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()
            End Using

            ' As MDIMain_Load: each company read from the database that is set to synchronise.
            Dim oLoaded As Company = colCompanies.LoadCompanies()(oCompany.ID)
            Assert.True(oLoaded.Synchronize)
            Dim adSync As New ADSynchronizer()
            adSync.Synchronize(oLoaded)

            Dim lEmployees As List(Of Employee) = EmployeeDAC.GetList(oCompany.ID)
            Assert.Equal({"", "kari", "ola@guestbook.test"}, lEmployees.Select(Function(e) e.UserName).OrderBy(Function(s) s).ToArray())
            Dim oKari As Employee = lEmployees.Single(Function(e) e.UserName = "kari")
            Assert.Equal("Kari Nordmann", oKari.Name)
            Assert.Equal("Kari", oKari.FirstName)
            Assert.Equal("Nordmann", oKari.LastName)
            Assert.Equal("1001", oKari.EmployeeNo)
            Assert.Equal("Resepsjon", oKari.Department)
            Assert.Equal("Leder", oKari.Title)
            Assert.Equal("22000001", oKari.Phone)
            Assert.Equal("90000001", oKari.Mobile)
            Assert.Equal("kari@guestbook.test", oKari.MailAddress)
            Assert.Equal("http://guestbook.test/kari", oKari.WebAddress)
            Assert.Equal("Manuell Ansatt", lEmployees.Single(Function(e) e.UserName = "").Name)

            ' A second run updates the same rows rather than adding new ones.
            adSync.Synchronize(oLoaded)
            Assert.Equal(3, EmployeeDAC.GetList(oCompany.ID).Count)

            ' A directory that refuses the login stops the run with the program's message, and no
            ' employee is removed.
            oLoaded.Password = "Feil"
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() adSync.Synchronize(oLoaded))
            Assert.StartsWith(Global.Guestbook.My.Resources.ERR_AD_COULDNOTCONNECT, ex.Message)
            Assert.Equal(3, EmployeeDAC.GetList(oCompany.ID).Count)
        Finally
            pSlapd.Kill()
            pSlapd.WaitForExit()
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' The directory save run twice for a person with no company: the second run updates that row
    ''' rather than adding another.
    ''' </summary>
    <Fact>
    Public Sub Directory_SaveTwiceWithoutCompanyKeepsOneRow()
        Dim sUser As String = Unique()
        For Each sName As String In {"Første", "Andre"}
            EmployeeDAC.SaveFromAD(New Employee With {.Id = Guid.NewGuid.ToString, .UserName = sUser, .Name = sName})
        Next
        Assert.Equal("Andre", Assert.Single(EmployeeDAC.GetList().Where(Function(e) e.UserName = sUser)).Name)
    End Sub

    ''' <summary>
    ''' The register's directory import for the company the dialog shows first, one of several: the
    ''' people are listed, one skipped with "Hopp over" moves to the skip grid, "&lt; Ta med" brings
    ''' that one back, and Importer saves both as the company's employees.
    ''' </summary>
    <Fact>
    Public Sub Directory_ImportDialogSkipsAPersonAndTakesItBack()
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "guestbook-ldap-" & Unique())
        Dim iPort As Integer
        Dim pSlapd As Process = StartDirectory(sFolder, Person("Kari Nordmann", "sn: Nordmann", "displayName: Kari Nordmann", "sAMAccountName: kari") &
                                                        Person("Ola Hansen", "sn: Hansen", "displayName: Ola Hansen", "sAMAccountName: ola"), iPort)
        Dim frm As New subfrmEmployee
        Try
            ' Placed before every other company, so the dialog shows it first.
            Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Katalog AS", .Location = "1", .SCRPlassering = -1,
                                              .Schema = True, .SchemaPath = "127.0.0.1:" & iPort & "/dc=guestbook,dc=test",
                                              .Login = True, .UserName = "cn=admin,dc=guestbook,dc=test", .Password = "Hemmelig1",
                                              .ObjectCategory = True, .ObjectCategoryName = "(objectClass=person)"}
            colCompanies.Save(oCompany)
            NewCompany("Annen AS")
            ' The user names a grid shows, joined.
            Dim Names = Function(g As DataGridView, sCol As String) String.Join(",", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(sCol).Value)))
            Dim lSeen As New List(Of String)
            Answering(Sub() frm.Show(), Nothing)
            Dim lMessages As List(Of String) = Answering(Sub() Click(frm, "btnImportAD_Click"),
                Sub(f)
                    Dim dlg As frmImportAD = CType(f, frmImportAD)
                    Try
                        Click(dlg, "btnLoadFromAD_Click")
                        lSeen.Add(Names(dlg.ADDataGridView, "UserNameDataGridViewTextBoxColumn"))
                        dlg.ADDataGridView.ClearSelection()
                        dlg.ADDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("UserNameDataGridViewTextBoxColumn").Value) = "ola").Selected = True
                        Click(dlg, "btnAdd_Click")
                        dlg.Refresh()
                        lSeen.Add(Names(dlg.ADDataGridView, "UserNameDataGridViewTextBoxColumn"))
                        lSeen.Add(Names(dlg.SkipDataGridView, "UserName"))
                        dlg.SkipDataGridView.Rows(0).Selected = True
                        Click(dlg, "btnRemove_Click")
                        lSeen.Add(Names(dlg.ADDataGridView, "UserNameDataGridViewTextBoxColumn"))
                        lSeen.Add(Names(dlg.SkipDataGridView, "UserName"))
                        dlg.btnOk.PerformClick()
                    Finally
                        ' Once only, also where a step fails.
                        dlg.Close()
                    End Try
                End Sub)

            Assert.Empty(lMessages)
            Assert.Equal({"kari,ola", "kari", "ola", "kari,ola", ""}, lSeen)
            Assert.Equal({"kari", "ola"}, EmployeeDAC.GetList(oCompany.ID).Select(Function(e) e.UserName).OrderBy(Function(s) s).ToArray())
        Finally
            frm.Dispose()
            pSlapd.Kill()
            pSlapd.WaitForExit()
            Directory.Delete(sFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' OK on the register's directory import while the database refuses the program's login: the
    ''' person listed is not saved, and the import says so.
    ''' </summary>
    <Fact>
    Public Sub Directory_ImportDialogTellsWhenAnEmployeeIsNotSaved()
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "guestbook-ldap-" & Unique())
        Dim iPort As Integer
        Dim pSlapd As Process = StartDirectory(sFolder, Person("Kari Nordmann", "sn: Nordmann", "displayName: Kari Nordmann", "sAMAccountName: kari"), iPort)
        Dim frm As New subfrmEmployee
        Try
            Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = "Katalog AS", .Location = "1",
                                              .Schema = True, .SchemaPath = "127.0.0.1:" & iPort & "/dc=guestbook,dc=test",
                                              .Login = True, .UserName = "cn=admin,dc=guestbook,dc=test", .Password = "Hemmelig1",
                                              .ObjectCategory = True, .ObjectCategoryName = "(objectClass=person)"}
            colCompanies.Save(oCompany)
            colCompanies.LoadCompanies()
            LocationDAC.Load()
            Dim sListed As String = Nothing
            Answering(Sub() frm.Show(), Nothing)
            Dim lMessages As List(Of String) = Answering(Sub() Click(frm, "btnImportAD_Click"),
                Sub(f)
                    Dim dlg As frmImportAD = CType(f, frmImportAD)
                    Try
                        dlg.CompanyBindingSource.Position = dlg.CompanyBindingSource.IndexOf(dlg.CompanyBindingSource.Cast(Of Company).Single(Function(c) c.ID = oCompany.ID))
                        dlg.cboCompany.SelectedIndex = dlg.CompanyBindingSource.Position
                        Click(dlg, "btnLoadFromAD_Click")
                        sListed = String.Join(",", dlg.ADDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("UserNameDataGridViewTextBoxColumn").Value)))
                        ConnectionManager.Password = "Feil"
                        ConnectionManager.MakeConnectionString()
                        dlg.btnOk.PerformClick()
                    Finally
                        ConnectionManager.Password = "Passw0rd"
                        ConnectionManager.MakeConnectionString()
                        dlg.Close()
                    End Try
                End Sub)

            Assert.Equal("kari", sListed)
            Assert.StartsWith(Global.Guestbook.My.Resources.ERR_DB_UNABLETO_SAVE & Environment.NewLine & "Login failed for user 'sa'.", Assert.Single(lMessages))
            Assert.Empty(EmployeeDAC.GetList(oCompany.ID))
        Finally
            frm.Dispose()
            pSlapd.Kill()
            pSlapd.WaitForExit()
            Directory.Delete(sFolder, True)
        End Try
    End Sub

#End Region

#Region " Info screen "

    ''' <summary>
    ''' The info screen opened from the main window's Info button with a licence that has the info
    ''' screen: as it loads it reads the stored key again and refuses it, so no text is shown. Made
    ''' behind that check, its scrolling text holds the public message and the in-list message once
    ''' for the visitor on site, with the visitor's name put in. A second click closes the screen.
    ''' </summary>
    <Fact>
    Public Sub Info_ScrollingTextShowsMessagesAndVisitors()
        Dim sName As String = "Kari " & Unique()
        Dim oCompany As Company = NewCompany("Info AS")
        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now,
                                      .CompanyId = oCompany.ID, .Value1 = sName}
        Assert.True(VisitsDAC.SaveEntry(oVisit))
        Dim sField As String = fh.Fields.First(Function(f) f.StoreIndex = 1).Name
        Dim lInfo As New List(Of Info) From {
            New Info With {.Id = Guid.NewGuid.ToString, .Name = "Velkommen", .Type = Info.InfoType.PublicInfo, .DisplayOrder = 1, .Message = "Velkommen til Info AS"},
            New Info With {.Id = Guid.NewGuid.ToString, .Name = "Besøkende", .Type = Info.InfoType.InListInfo, .DisplayOrder = 2, .Message = "Hei [" & sField & "]!"},
            New Info With {.Id = Guid.NewGuid.ToString, .Name = "Av", .Type = Info.InfoType.None, .DisplayOrder = 3, .Message = "Ikke vist"}}
        InfoDAC.Save(lInfo)
        Dim bScroll As Boolean = Global.Guestbook.My.MySettings.Default.InfoScroll
        Global.Guestbook.My.MySettings.Default.InfoScroll = True
        Dim main As MDIMain = MainWindow()
        Try
            main.Show()
            Dim lk As LicenceKey = ValidLicence(bInfo:=True)
            GetType(MDIMain).GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, lk)
            ' As MDIMain_Load leaves the button for the licence.
            main.btnInfo.Enabled = lk.HasInfo
            ' The exception that leaves the screen's Load goes to Application.ThreadException, where
            ' the program sets no handler.
            Dim lErrors As New List(Of Exception)
            Dim hError As Threading.ThreadExceptionEventHandler = Sub(s, e) lErrors.Add(e.Exception)
            AddHandler Application.ThreadException, hError
            Try
                CloseDialogs(Sub() main.btnInfo.PerformClick())
            Finally
                RemoveHandler Application.ThreadException, hError
            End Try
            Assert.IsType(Of LicenseKeyException)(Assert.Single(lErrors))
            Dim frm As frmInfo = Application.OpenForms.OfType(Of frmInfo).Single()
            Assert.Equal("Stop Info", main.btnInfo.Text)
            Assert.DoesNotContain("Velkommen til Info AS", frm.lblInfo.Text)

            Dim frmBehind As New frmInfo
            GetType(frmInfo).GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frmBehind, lk)
            GetType(frmInfo).GetMethod("MakeScrollingText", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmBehind, Nothing)
            Dim sText As String = frmBehind.lblInfo.Text
            frmBehind.Dispose()
            Assert.Contains("Velkommen til Info AS", sText)
            Assert.Contains("Hei " & sName & "!", sText)
            Assert.DoesNotContain("Ikke vist", sText)

            main.btnInfo.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of frmInfo))
            Assert.Equal("Start Info", main.btnInfo.Text)
        Finally
            Global.Guestbook.My.MySettings.Default.InfoScroll = bScroll
            For Each inf As Info In lInfo
                InfoDAC.Delete(inf)
            Next
            VisitsDAC.ChangeCheckState(New List(Of String) From {oVisit.Id}, Entry.State.Deleted)
        End Try
    End Sub

#End Region

End Class
