''' <summary>
''' In-list: the visitors now checked in at this location, read into inH. New, copy and edit go
''' through frmNewManual, import through frmImport and check-out through
''' VisitsDAC.ChangeCheckState, as on the log screen. tmrCheckOut runs the kiosk's automatic
''' check-out and deletion every UpdateListValue seconds and then reloads the list.
''' </summary>
Public Class subfrmIn

    Private lk As LANBETEC.Guestbook.Utilities.LicenceKey

    Private Sub subfrmIn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ExcludeAlertList Is Nothing Then ExcludeAlertList = New Types.ExcludedEmployeeList
        tmrCheckOut.Interval = 1000 * My.Settings.UpdateListValue
        tmrCheckOut.Enabled = My.Settings.UpdateList
        tmrSecond.Start()
        ReloadList()
    End Sub

    Private Sub subfrmIn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The licence is read once, on the first activation, as on the log screen.
        If lk Is Nothing Then
            lk = DataAccess.LicenseDAC.GetLicense
            lk.ValidateKey()
        End If
        ' Same rule as the log screen: without a company nothing can be registered or imported.
        Dim bCompanies As Boolean = colCompanies.Count > 0
        btnCheckInManually.Enabled = bCompanies
        btnImportFromExcel.Enabled = bCompanies
        mnuImport.Enabled = bCompanies
        mnuNew.Enabled = bCompanies
        mnuNewCopy.Enabled = bCompanies
        mnuEdit.Enabled = bCompanies
    End Sub

#Region "List"
    ''' <summary>
    ''' Reads the checked-in visitors again and rebuilds the grid: one column per field in use.
    ''' Rows selected before the reload stay selected.
    ''' </summary>
    Public Sub ReloadList()
        Dim lSelected As List(Of String) = SelectedIds()

        If Not inH.LoadEntries(SQL_STATUS_IN) Then
            lblCount.Text = PMSG(My.Resources.ERR_DB_INLIST_READERROR, "") & " " & inH.LastError
            Exit Sub
        End If

        ListDataGridView.Rows.Clear()
        ListDataGridView.Columns.Clear()
        ListDataGridView.Columns.Add("Id", "Id")
        ListDataGridView.Columns("Id").Visible = False
        ListDataGridView.Columns.Add("InDate", My.Resources.STATIC_INTIME)
        ListDataGridView.Columns.Add("Company", My.Resources.STATIC_COMPANY)
        For Each fld As Types.Field In fh.Fields
            If fld.IsInUse Then ListDataGridView.Columns.Add("Value" & fld.StoreIndex, fld.Name)
        Next

        For Each oEntry As Types.Entry In inH.EntryList
            Dim rw As DataGridViewRow = ListDataGridView.Rows(ListDataGridView.Rows.Add())
            rw.Tag = oEntry
            rw.Cells("Id").Value = oEntry.Id
            rw.Cells("InDate").Value = oEntry.InDate
            rw.Cells("Company").Value = oEntry.VisitCompany.Name
            For Each fld As Types.Field In fh.Fields
                If fld.IsInUse Then rw.Cells("Value" & fld.StoreIndex).Value = CallByName(oEntry, "Value" & fld.StoreIndex, CallType.Get)
            Next
            rw.Selected = lSelected.Contains(oEntry.Id)
        Next
        lblCount.Text = My.Resources.STATIC_COUNT & ": " & CStr(inH.Count)
    End Sub

    Private Function SelectedIds() As List(Of String)
        Dim ids As New List(Of String)
        For Each rw As DataGridViewRow In ListDataGridView.SelectedRows
            ids.Add(CStr(rw.Cells("Id").Value))
        Next
        Return ids
    End Function

    Private Function CurrentEntry() As Types.Entry
        If ListDataGridView.SelectedRows.Count = 0 Then Return Nothing
        Return CType(ListDataGridView.SelectedRows(0).Tag, Types.Entry)
    End Function
#End Region

#Region "Actions"
    Private Sub New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckInManually.Click, mnuNew.Click
        Register(New frmNewManual())
    End Sub

    ''' <summary>
    ''' Shows the registration dialog; after an OK the host is alerted as the log screen does it
    ''' (subfrmLog.DoNewEmptyCopy).
    ''' </summary>
    Private Sub Register(ByVal addEntry As frmNewManual)
        If addEntry.ShowDialog(Me) = DialogResult.OK Then
            Dim entry As Types.Entry = addEntry.GetEntry
            Try
                entry.VisitEmployee = DataAccess.EmployeeDAC.GetEmployee(entry.EmployeeId)
                If Not ExcludeAlertList.Contains(entry.VisitEmployee) Then
                    Dim Mailer As New Types.AlertProc(entry)
                    Mailer.DoMailAlertsOnRegistration()
                    If lk.HasSMS Then Mailer.DoSMSAlertsOnRegistration()
                    If alertActions.AlertExcludeMinutes > 0 Then ExcludeAlertList.Add(entry.VisitEmployee)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        End If
        ReloadList()
    End Sub

    Private Sub NewCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewCopy.Click
        If CurrentEntry() Is Nothing Then Exit Sub
        Dim newEntry As New frmNewManual(CurrentEntry(), True)
        newEntry.ShowDialog(Me)
        ReloadList()
    End Sub

    Private Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Click, ListDataGridView.DoubleClick
        If CurrentEntry() Is Nothing Then Exit Sub
        Dim newEntry As New frmNewManual(CurrentEntry(), False)
        newEntry.ShowDialog(Me)
        ReloadList()
    End Sub

    Private Sub ImportFromExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImportFromExcel.Click, mnuImport.Click
        frmImport.ShowDialog(Me)
        ReloadList()
    End Sub

    Private Sub CheckOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckOut.Click, mnuCheckOut.Click
        Dim ids As List(Of String) = SelectedIds()
        If ids.Count = 0 Then Exit Sub
        Dim GuestNetSettings As Proxy.Types.GuestNetHP = DataAccess.GuestNetDAC.LoadSettings()
        If Not DataAccess.VisitsDAC.ChangeCheckState(ids, SQL_STATUS_OUT) Then
            MsgBox(PMSG(My.Resources.ERR_DB_INLIST_CHECKOUTERROR, "") & Environment.NewLine & DataAccess.VisitsDAC.LastError, MsgBoxStyle.Exclamation)
        ElseIf lk.HasGuestNet AndAlso GuestNetSettings.DeleteByCheckOut AndAlso inH.LoadEntries(ids) Then
            ' As on the log screen: the checked-out visits' guest Wi-Fi accounts are deleted.
            For Each item As Types.Entry In inH.EntryList
                Try
                    GuestNetHelper.DeleteUser(GuestNetSettings, item)
                Catch ex As Exception
                    HandleError(ex.Message, enumMessageIDs.MSGID_NOMSG, "In.CheckOut", Types.Entry.State.EXProgramError, False)
                End Try
            Next
        End If
        ReloadList()
    End Sub
#End Region

#Region "Timers"
    Private Sub tmrCheckOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCheckOut.Tick
        frmSelfService.tmrCheckOut_Tick(sender, e)
        ReloadList()
    End Sub

    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
        lblTime.Text = Format(Now, "HH:mm:ss")
    End Sub
#End Region

End Class
