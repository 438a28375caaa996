Imports Guestbook.Pages.Log
Imports Guestbook.Alerting
Imports LANBETEC.Guestbook.Utilities
Imports Guestbook.DataAccess
Imports System.Threading
Imports Proxy.Types
Imports Guestbook.Types
Imports Guestbook.Collections

Partial Public Class subfrmLog
    Inherits System.Windows.Forms.Form

#Region " Constant & Member Variables"

#End Region

#Region " Public Methods "

#Region " Actions "
    Public Sub ChangeSelectedCheckState(ByVal State As Short)
        ' Deze sub zorgt ervoor dat de status veranderd wordt voor alle geselecteerde
        ' dataGridView1gridview1 rijen

        Dim oldIndex As Integer
        Dim ids As New List(Of String)
        Dim Entries As New List(Of Entry)
        ' This local array hides the SelectedRows dictionary field for the rest of the method, so
        ' every use of SelectedRows below means the row indexes.
        Dim SelectedRows() As Integer
        Try
            ' We gaan nu de betreffende cellen aanvinken
            Dim rw As DataGridViewRow
            ReDim SelectedRows(ListDataGridView.SelectedRows.Count - 1)

            Dim i As Integer = 0
            For Each rw In ListDataGridView.SelectedRows
                If Not rw.Selected Then Continue For
                SelectedRows(i) = rw.Index
                ids.Add(rw.Cells("Id").Value)
                ' Row indexes and ids are captured before the row is deselected, so the later
                ' loops still cover every row picked for deletion.
                If State = Entry.State.Deleted Then rw.Selected = False
                i += 1
            Next

            ' Each selected row is made current in turn and its position handler is called by
            ' hand, because the loop reads oEntry right after and needs it to reflect that row.
            For Each oldIndex In SelectedRows
                oCurrencyManager.Position = oldIndex
                oCurrencymanager_PositionChanged(Me, New EventArgs)

                ' Clear env
                Dim oEntryNew As New Entry
                If State = Entry.State.OnSite Then
                    ' Maak kopie van de huidige naar "GLOBAL
                    ' relevant data wordt overgenomen dwz:
                    ' - ID = nieuw
                    ' - InDate = nieuw
                    ' - OutDate leegmaken
                    ' - checkstatus van de "global = Actief

                    If oEntry.VisitStatus = Entry.State.PRENotPresent Then
                        ' We kloonen het bestaande item
                        oEntry.CopyTo(oEntryNew)
                        oEntryNew.InDate = Now
                        oEntryNew.OutDate = Nothing
                        oEntryNew.VisitStatus = Entry.State.OnSite

                    Else
                        ' We kloonen het bestaande item
                        oEntry.CopyToNewVisit(oEntryNew)
                        ' Maar knippen de barcode af en maken er een nieuwe van
                        oEntryNew.Barcode = Barcodes.CreateBarcode()
                        oEntryNew.InDate = Now
                        oEntryNew.OutDate = Nothing
                        oEntryNew.VisitStatus = Entry.State.OnSite
                    End If

                Else
                    ' For the other states the copy is built but never used. Those branches work
                    ' only from ids.
                    oEntry.CopyTo(oEntryNew)
                End If

                ' Entries follows the same order as the row indexes, so with one row Entries(0) is
                ' that visitor.
                Entries.Add(oEntryNew)
            Next
            Select Case State
                Case Entry.State.PRENotPresent
                    ' Voor deze optie moet de gehele database ingeladen worden
                    ' Gewoon een Update doen toch
                    If Not VisitsDAC.ChangeCheckState(ids, Entry.State.PRENotPresent) Then
                        MsgBox(PMSG(My.Resources.ERR_DB_INLIST_PREREGISTERERROR, "") & _
                          Environment.NewLine & VisitsDAC.LastError)
                        Exit Sub
                    End If


                Case Entry.State.OnSite
                    ' In this case we should create a new Entry in the database
                    ' Dit doen we ook voor alle geselecteerde items
                    ' Maak kopie van de huidige naar "GLOBAL
                    ' dan een "bulk" invoer
                    If Not VisitsDAC.SaveEntries(Entries) Then
                        MsgBox(PMSG(My.Resources.ERR_DB_INLIST_CHECKINERROR, "") & _
                          Environment.NewLine & VisitsDAC.LastError)
                        Exit Sub
                    End If

                    ' Refresh 
                    If Me.TabControl1.SelectedIndex = 0 Then
                        ' We gaan nu de binnengekomen lijst refreshen
                        If Not logH.Search(currentSearch) Then
                            ' The check-in is already saved at this point. Answering No leaves it
                            ' in place but skips the alerts, guest network accounts and printing
                            ' for these visitors.
                            If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        End If
                    Else
                        ' We gaan nu de binnengekomen lijst refreshen

                        If Not logH.Search(currentSelfSearch) Then
                            If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If

                    ' De mail afhandeling
                    For Each item As Entry In Entries
                        item.VisitEmployee = EmployeeDAC.GetEmployee(item.EmployeeId)
                        If Not modGlobal.ExcludeAlertList.Contains(item.VisitEmployee) Then
                            ' Controleer of we het e-mail adres van persoon hebben 
                            ' zoniet dan niet doen
                            Dim Mailer As AlertProc = New AlertProc(item)

                            ' The thread is joined straight away, so the e-mail alert blocks this
                            ' form exactly as a direct call would. The SMS alert runs only after
                            ' the mail alert has finished.
                            Dim InProc As New Thread(AddressOf Mailer.DoMailAlertsOnCheckIn)
                            InProc.Start()
                            InProc.Join()
                            If lk.HasSMS Then
                                Dim SMSProc As New Thread(AddressOf Mailer.DoSMSAlertsOnCheckIn)
                                SMSProc.Start()
                                SMSProc.Join()
                            End If
                            ' With a positive exclusion time, the host goes on the exclusion list.
                            ' Later check-ins for the same host are not alerted while the host
                            ' stays on it.
                            If alertActions.AlertExcludeMinutes > 0 Then
                                ExcludeAlertList.Add(item.VisitEmployee)
                            End If
                        End If

                        ' Controleer of we guestnet aan moeten vinken
                        If lk.HasGuestNet Then
                            Dim GuestNetSettings As GuestNetHP = GuestNetDAC.LoadSettings()
                            Try
                                ' Indien GuestNet is aangevinkt en er is geen username/password 
                                ' in het systeem opgenomen dan maken we deze aan
                                If item.Username = "" Or item.Password = "" Then
                                    item.Username = GuestNetSettings.CreateUsername(item.Barcode)
                                    item.Password = GuestNetSettings.CreatePassword()

                                    'Nodig om het items nu aan de DB toe te wijzen.
                                    VisitsDAC.SaveEntry(item)
                                End If
                                ' The account is requested for every checked-in visitor, including
                                ' those who already had credentials.
                                GuestNetHelper.AddUser(GuestNetSettings, item)
                            Catch notReachableerror As Net.WebException
                                ' Eigenlijk hier dan de betreffende naam tonen / en er dan naartoe
                                ' laten verwijzen

                                HandleError(notReachableerror.Message + Environment.NewLine + "ID = " + item.Id, notReachableerror.Status, "In.ChangeCheckState", Entry.State.EXProgramError, False)

                            Catch ex As Exception
                                'Add to Catch of errorlog() class
                                HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "", Entry.State.EXProgramError, False)
                            End Try
                            ' Dan doen we niets
                        End If
                    Next

                    ' En moeten we gaan printen?
                    If ids.Count = 1 Then
                        ' ids and Entries have the same count, so a single selection prints one
                        ' visitor through the single-entry overload.
                        WannaPrint(Entries(0))
                    Else
                        WannaPrint(Entries)
                    End If

                Case Entry.State.Departed
                    ' In this case we need to update the entry with a Outdate
                    ' Dit doen we ook voor alle geselecteerde items
                    ' Geeft bulk aanpak toe databasis

                    ' Handmatig en browse naast oude toevoegen aan list en dan 1 update
                    ' dit is wat sneller dus toch
                    If Not VisitsDAC.ChangeCheckState(ids, Entry.State.Departed) Then
                        MsgBox(PMSG(My.Resources.ERR_DB_INLIST_CHECKOUTERROR, "") & Environment.NewLine &
                            VisitsDAC.LastError)
                        Exit Sub
                    End If

                    ' Controleer of we guestnet aan moeten vinken
                    Dim GuestNetSettings As GuestNetHP = GuestNetDAC.LoadSettings()
                    ' Accounts are removed only when guest network is licensed and the settings
                    ' ask for removal on check-out. The check-out itself is already saved.
                    If lk.HasGuestNet AndAlso GuestNetSettings.DeleteByCheckOut Then
                        Try
                            ' The departed entries are read back by id because the network
                            ' deletion needs their stored credentials, not the grid cells.
                            If Not inH.LoadEntries(ids) Then
                                MsgBox(PMSG(My.Resources.ERR_DB_INLIST_READERROR, ""))
                                HandleError(My.Resources.ERR_DB_INLIST_READERROR, enumMessageIDs.MSGID_NOMSG, "", 1, False)
                            End If

                            ' Verwijder overeenkomstig GuestNet settings
                            For Each item As Entry In inH.EntryList
                                ' Each deletion has its own handler, so one unreachable account
                                ' does not stop the rest.
                                Try
                                    GuestNetHelper.DeleteUser(GuestNetSettings, item)
                                Catch notReachableerror As Net.WebException
                                    ' Eigenlijk hier dan de betreffende naam tonen / en er dan naartoe
                                    ' laten verwijzen
                                    HandleError(notReachableerror.Message + Environment.NewLine + "ID = " + item.Id, notReachableerror.Status, "Log.ChangeCheckState()", Entry.State.EXProgramError, False)

                                Catch ex As Exception
                                    'Add to Catch of errorlog() class
                                    HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "", Entry.State.EXProgramError, False)
                                End Try
                            Next

                            ' Dan doen we niets
                        Catch ex As Exception
                            HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "", 1, False)
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                        End Try
                    End If

                Case Entry.State.Deleted
                    ' In this case we need to DELETE the visit entries in the database
                    ' Dit doen we ook voor alle geselecteerde items
                    If ids.Count > 0 Then
                        ' DefaultButton2 makes No the default, so pressing Enter does not delete
                        ' anything.
                        If MsgBox(PMSG(My.Resources.QUESTION_IN_DELETE, CStr(ids.Count)), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

                        ' We executeren te allen tijde GuestNet functionaliteit als deze aanstaat
                        If lk.HasGuestNet Then
                            Try
                                If Not inH.LoadEntries(ids) Then
                                    MsgBox(PMSG(My.Resources.ERR_DB_INLIST_READERROR, ""))
                                    HandleError(My.Resources.ERR_DB_INLIST_READERROR, enumMessageIDs.MSGID_NOMSG, "", 1, False)
                                End If

                                ' Verwijder overeenkomstig GuestNet settings
                                Dim GuestNetSettings As GuestNetHP = GuestNetDAC.LoadSettings()
                                For Each item As Entry In inH.EntryList
                                    Try
                                        GuestNetHelper.DeleteUser(GuestNetSettings, item)
                                    Catch notReachableerror As Net.WebException
                                        ' Eigenlijk hier dan de betreffende naam tonen / en er dan naartoe
                                        ' laten verwijzen
                                        HandleError(notReachableerror.Message + Environment.NewLine + "ID = " + item.Id, notReachableerror.Status, "Log.ChangeCheckState", Entry.State.EXProgramError, False)


                                    Catch ex As Exception
                                        'Add to Catch of errorlog() class
                                        HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "", Entry.State.EXProgramError, False)
                                    End Try

                                Next


                                ' Dan doen we niets
                            Catch ex As Exception
                                HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "", 1, False)
                                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                            End Try

                        End If


                    Else
                        ' With nothing selected the method returns before any database change or
                        ' reload.
                        Exit Sub
                    End If

                    If ids.Count > 0 AndAlso Not VisitsDAC.ChangeCheckState(ids, Entry.State.Deleted) Then
                        MsgBox(PMSG(My.Resources.ERR_DB_INLIST_DELETERROR & Environment.NewLine & _
                            VisitsDAC.LastError, ""))
                    End If

            End Select

            ' Refresh List 
            If ids.Count > 0 Then
                ' The reload happens only when at least one row was selected.
                ReloadList(currentSelfSearch)
            End If

        Catch ex As Exception
            HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "subfrmLog:ChangeSelectedCheckState()", 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region " Print Actions "

    Public Sub PrintList(ByVal f As Integer, ByVal preview As Boolean)
        Dim rw As DataGridViewRow
        Dim ids As New List(Of String)

        For Each rw In ListDataGridView.SelectedRows
            If rw.Selected Then
                ids.Add(rw.Cells("Id").Value)
            End If
        Next
        ' Printing needs at least one selected id. Otherwise nothing happens.
        If ids.Count <= 0 Then Exit Sub
        ' logH is searched again so it holds current data for the selected ids. If the search
        ' fails, Yes goes on printing with whatever logH already holds.
        If Me.TabControl1.SelectedIndex = 0 Then
            If Not logH.Search(currentSearch) Then
                If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        Else

            If Not logH.Search(currentSelfSearch) Then
                If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        Try
            ' WAARSCHUWING VEEL TE SNELLE AANROEP!!!
            PrintListByIds(ids, logH, f, preview)

        Catch ex As Exception
            MsgBox(My.Resources.ERR_APP_PRINTVISITORLABELERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The two flags choose which labels to print and are passed on by reference.
    ''' </summary>
    Public Sub PrintLabels _
        (ByRef bVisitorLabel As Boolean, ByRef bCarLabel As Boolean, Optional ByVal Preview As Boolean = False)
        Dim rw As DataGridViewRow
        Dim ids As New List(Of String)

        ' An empty selection is reported to the user, unlike PrintList, which returns silently.
        If ListDataGridView.SelectedRows.Count <= 0 Then
            MsgBox(PMSG(My.Resources.ERR_NO_ITEMS_SELECTED, ""))
            Exit Sub
        End If

        ' dan eerst loadlist zodat we van alle selected items 
        ' ook daadwerkelijk zijn of haar gegevens hebben
        For Each rw In ListDataGridView.SelectedRows
            If rw.Selected Then
                ids.Add(rw.Cells("Id").Value)
            End If
        Next

        ' Forceer een nieuwe loading
        If ids.Count <= 0 Then Exit Sub

        If Me.TabControl1.SelectedIndex = 0 Then
            ' We gaan nu de list refreshen

            If Not logH.Search(currentSearch) Then
                If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        Else
            ' We gaan nu de  list refreshen

            If Not logH.Search(currentSelfSearch) Then
                If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        Try
            ' WAARSCHUWING VEEL TE SNELLE AANROEP!!!
            ' EN ER ZIJN INSTELLINGEN DAAR DIE HIER NIET KLOPPEN
            ' VOORAL GROOTTE BEPALINGEN ENZO 
            PrintLabelsByIds(ids, logH, bVisitorLabel, bCarLabel, False, Preview)

        Catch ex As Exception
            MsgBox(My.Resources.ERR_APP_PRINTVISITORLABELERROR & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region " Copy & Edit Actions"

    Public Sub DoNewCopyOfSelected()
        If Me.ListDataGridView.SelectedRows.Count <= 0 Then Exit Sub

        Dim newResult As DialogResult = New DialogResult

        ' Clear env
        Dim oEntryNew As Entry = oEntry

        Dim newEntry As New frmNewManual(oEntryNew, True)
        newResult = newEntry.ShowDialog(Me)

        ' The tab is matched by its name here but by index elsewhere, so renaming TabPage1 changes
        ' which search is reloaded.
        If Me.TabControl1.SelectedTab.Name = "TabPage1" Then
            ' We gaan nu de list refreshen
            ReloadList(currentSearch)
        Else
            ' The list is reloaded whatever the dialog returned.
            ReloadList(currentSelfSearch)
        End If

    End Sub

    Public Sub DoNewEmptyCopy()
        ' Add a new one
        Dim newResult As DialogResult = New DialogResult
        Dim addEntry As New frmNewManual()
        newResult = addEntry.ShowDialog(Me)
        ' Alerts go out only for a visitor registered with OK. A cancelled dialog still reloads
        ' the list.
        If newResult = DialogResult.OK Then
            Dim entry As Entry = addEntry.GetEntry

            Try
                entry.VisitEmployee = EmployeeDAC.GetEmployee(entry.EmployeeId)
                If Not modGlobal.ExcludeAlertList.Contains(entry.VisitEmployee) Then

                    Dim Mailer As New AlertProc(entry)
                    Dim OutProc As New Thread(AddressOf Mailer.DoMailAlertsOnRegistration)
                    OutProc.Start()
                    ' The alert thread is joined at once, so registration alerts run one after
                    ' another on the calling thread's time.
                    OutProc.Join()

                    If lk.HasSMS Then
                        Dim SMSProc As New Thread(AddressOf Mailer.DoSMSAlertsOnRegistration)
                        SMSProc.Start()
                        SMSProc.Join()
                    End If

                    ' Same exclusion rule as on check-in. Only a positive exclusion time puts the
                    ' host on the list.
                    If alertActions.AlertExcludeMinutes > 0 Then
                        ExcludeAlertList.Add(entry.VisitEmployee)
                    End If

                End If
            Catch ex As Exception
                ' An alert failure is shown but does not undo the registration, which the dialog
                ' has already completed.
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        End If

        ' Refresh the List 
        If Me.TabControl1.SelectedTab.Name = "TabPage1" Then
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If

    End Sub

    Public Sub DoEdit()
        If Me.ListDataGridView.SelectedRows.Count <= 0 Then Exit Sub
        Dim newResult As DialogResult = New DialogResult

        ' Clear env
        Dim oEntryNew As Entry = oEntry

        Dim newEntry As New frmNewManual(oEntryNew, False)
        newResult = newEntry.ShowDialog(Me)

        If Me.TabControl1.SelectedTab.Name = "TabPage1" Then
            ' We gaan nu de list refreshen
            ReloadList(currentSearch)
        Else
            ReloadList(currentSelfSearch)
        End If

    End Sub

#End Region

#Region " Copy To Clipboard as Text "

    Public Sub CopyToClipBoardAsText()
        Dim sb As New System.Text.StringBuilder
        Dim count As Short = 0
        Dim rw As DataGridViewRow

        ' logH is searched first, as the print path does, so it holds the selected visits.
        If Not logH.Search(If(Me.TabControl1.SelectedIndex = 0, currentSearch, currentSelfSearch)) Then
            If MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, logH.LastError), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        End If
        For Each rw In Me.ListDataGridView.SelectedRows
            ' Rows whose id is not in the loaded log are skipped, so the clipboard can hold fewer
            ' visitors than were selected.
            If rw.Selected And logH.EntryExist(rw.Cells("Id").Value) Then
                If count > 0 Then
                    sb.Insert(0, Environment.NewLine)
                End If
                ' Each visitor is inserted at the front, so the text lists them in reverse order
                ' of the SelectedRows enumeration.
                sb.Insert(0, logH.Entries(rw.Cells("Id").Value).ToStringFieldsOnly(Environment.NewLine, True, True, True, True, False))
                count = count + 1
                If count <> ListDataGridView.SelectedRows.Count - 1 Then
                    sb.Insert(0, Environment.NewLine)
                End If
            End If
        Next
        My.Computer.Clipboard.Clear()
        ' Trim removes the line breaks left at the start or end by the insert logic.
        My.Computer.Clipboard.SetText(Trim(sb.ToString))
    End Sub

#End Region

#End Region

#Region " Helper Method"

    Private Function GetSQLField() As String
        Try
            ' No selection, a null item or any cast failure all give an empty field name.
            If Me.cboField.SelectedIndex = -1 Then
                Return ""
            End If
            If Me.cboField.SelectedItem Is Nothing Then
                Return ""
            End If

            Return DirectCast(Me.cboField.SelectedItem, Types.ValueDescriptionPair).Value
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function GetSQLCompany() As Types.Company
        If Me.cboCompany.SelectedIndex = -1 Then
            Return Nothing
        End If
        ' An entry with an empty value gives Nothing instead of a company lookup.
        If DirectCast(Me.cboCompany.SelectedItem, Types.ValueDescriptionPair).Value = "" Then
            Return Nothing
        End If

        ' The selected value is used as the key into colCompanies.
        Return colCompanies(DirectCast(Me.cboCompany.SelectedItem, Types.ValueDescriptionPair).Value)

    End Function

    Private Function GetSQLStatus() As String
        Try
            ' The combo index is compared against enumCheckStatus values, so the combo's item
            ' order must follow that enum's numbering.
            Select Case Me.cboState.SelectedIndex
                Case enumCheckStatus.CHKStatus_Actief
                    Return CStr(enumCheckStatus.CHKStatus_Actief)
                Case enumCheckStatus.CHKStatus_Bezocht
                    Return CStr(enumCheckStatus.CHKStatus_Bezocht)
                Case enumCheckStatus.CHKStatus_Gedeleted
                    Return CStr(enumCheckStatus.CHKStatus_Voorafregistratie)
                Case Else
                    Return ""
            End Select
        Catch
            Return ""
        End Try
    End Function

#End Region

#Region " Properties "
#End Region

End Class
