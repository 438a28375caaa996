' Handles the self-service check-in screen and its background chores. When a search returns OK,
' the matching entry is loaded and its company and employee are attached. It is marked with status
' 1, and its stored values are copied into the field definitions before DisplayNext advances the
' screen. A shared timer tick updates the visitinfo table: it checks out rows that were checked in
' too long ago and deletes old rows. Other handlers copy a configured file to a tmp folder and
' upload it over FTP, reset the window after a number of timer ticks, and start the on-screen
' keyboard.
Imports LANBETEC.Guestbook.Utilities
Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

#Region "Fields and properties"
#If False Then
    ''' <summary>
    ''' #If False keeps these declarations out of compilation.
    ''' </summary>
    Private Property oEntry As Types.Entry
    Public Shared Property CurrentLanguage As String
#End If

#End Region

    Private Sub CoolSearchList1_Search(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoolSearchList1.Search
        ' Only an OK search result loads an entry; any other result goes to the pre-registration
        ' branch below.
        If CoolSearchList1.result = Windows.Forms.DialogResult.OK Then

            bNew = False
            myEntry = New Types.Entry
            ' The Entry created on the line above is replaced at once by the object GetEntry
            ' returns.
            myEntry = GetEntry(oEntry)

            ' A nonzero VisitStatus gives the found record a new Guid Id and the current
            ' registration time, so it is stored as a separate visit record.
            If (myEntry.VisitStatus <> 0) Then
                myEntry.Id = System.Guid.NewGuid.ToString
                myEntry.RegDate = Now
            End If

            ' A company selected on the form overrides the entry's CompanyId. VisitCompany is set
            ' only when colCompanies holds that key, so the lookup never runs on a missing key.
            If sSelectedCompany <> "" Then
                myEntry.CompanyId = sSelectedCompany

                If colCompanies.ContainsKey(sSelectedCompany) = True Then
                    myEntry.VisitCompany = colCompanies(sSelectedCompany)
                End If
            End If

            ' Status 1 is the value tmrCheckOut_Tick passes as @StatusIn, so this entry becomes a
            ' candidate for automatic check-out.
            myEntry.VisitStatus = 1

            If myEntry.EmployeeId <> "" Then
                myEntry.VisitEmployee = DataAccess.EmployeeDAC.GetEmployee(myEntry.EmployeeId)
            End If


            ' StoreIndex 1 to 16 selects which ValueN property fills the field, and any other
            ' index leaves Value as it is. A Nothing field exits the whole Sub, so DisplayNext is
            ' not reached in that case.
            For i = 0 To fh.Fields.Count - 1
                Dim f As Types.Field = fh.Fields(i)
                If f Is Nothing Then Exit Sub
                Select Case f.StoreIndex

                    Case 1
                        f.Value = myEntry.Value1
                    Case 2
                        f.Value = myEntry.Value2
                    Case 3
                        f.Value = myEntry.Value3
                    Case 4
                        f.Value = myEntry.Value4
                    Case 5
                        f.Value = myEntry.Value5
                    Case 6
                        f.Value = myEntry.Value6
                    Case 7
                        f.Value = myEntry.Value7
                    Case 8
                        f.Value = myEntry.Value8
                    Case 9
                        f.Value = myEntry.Value9
                    Case 10
                        f.Value = myEntry.Value10
                    Case 11
                        f.Value = myEntry.Value11
                    Case 12
                        f.Value = myEntry.Value12
                    Case 13
                        f.Value = myEntry.Value13
                    Case 14
                        f.Value = myEntry.Value14
                    Case 15
                        f.Value = myEntry.Value15
                    Case 16
                        f.Value = myEntry.Value16
                End Select
                ' Both branches call PrepareTextForValidData, so every field value passes through
                ' it whatever its FieldType.
                Select Case f.FieldType

                    Case Types.FIELDTYPE.TEXT
                        f.Value = PrepareTextForValidData(f.Value)
                    Case Else
                        f.Value = PrepareTextForValidData(f.Value)
                End Select

                If f.IsEmployee Then
                    f.Employee = myEntry.VisitEmployee
                End If

                ' A value equal to the field's default text in CurrentLanguage is cleared to an
                ' empty string, so only values that differ from that default text stay filled in.
                If CStr(f.Value) = f.Text(f.TextIndexAt(CurrentLanguage)).DefaultText Then f.Value = ""
            Next

            DisplayNext()
        Else
            ' The message duration is SelfServiceMessageLength when it is above 0, otherwise 5.
            ' DisplayFirst(True) then returns to the start. Without the pre-registration
            ' requirement the visitor continues with DisplayNext.
            If MustBePreRegistered = True Then
                DisplayMessage(PMSG("Du må være forhåndsregistrert for å kunne sjekke inn her!" & Chr(35) & "Vennligst kontakt betjeningen i resepsjonen!", ""), False, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                DisplayFirst(True)
            Else
                DisplayNext()
            End If
        End If
    End Sub

    Private Sub frmSelfService_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The text box gets focus after the list, so when both are visible the text box ends up
        ' focused.
        If CoolChoice1.Visible Then
            CoolChoice1.lvChoice.Focus()
        End If

        If CoolText1.Visible Then
            CoolText1.txt.Focus()
        End If

        Me.Invalidate()
    End Sub

    Private Sub pnlMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlMain.Paint
        Try
            ' Layout values come from the working area. For example, a height of 1000 gives iTop
            ' 270 and iBottom 793.
            iTop = My.Computer.Screen.WorkingArea.Height * 27 / 100
            iBottom = My.Computer.Screen.WorkingArea.Height - 207
            iWidth = My.Computer.Screen.WorkingArea.Width
        Catch ex As LANBETEC.Guestbook.Utilities.LicenseKeyException
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so it works only through globalsettings and database calls. Each tick runs both
    ''' steps, and each step needs its switch on and a nonzero value.
    ''' </summary>
    Friend Shared Sub tmrCheckOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCheckOut.Tick
        Try
            Dim affectedRows As Integer

            If globalsettings.AutoCheckOut AndAlso globalsettings.AutoCheckoutValue <> 0 Then

                Dim hours As Integer = globalsettings.AutoCheckoutValue
                ' Math.Abs makes a negative setting act like a positive one. With a value of 12 at
                ' 14:00, rows with status 1 and indate before 02:00 become status 2. Their outdate
                ' is the database server's GETDATE, while chkDate uses the local clock.
                Dim chkDate As Date = Now.AddHours(-Math.Abs(hours))
                Dim sqlString As String = "update visitinfo set status = @StatusOut , outdate = GETDATE() where status = @StatusIn and indate < @chkDate"

                Dim sql As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlString)
                sql.Parameters.Add("@StatusOut", SqlDbType.TinyInt).Value = CShort(2)
                sql.Parameters.Add("@StatusIn", SqlDbType.TinyInt).Value = CShort(1)
                sql.Parameters.Add("@chkDate", SqlDbType.DateTime).Value = chkDate

                ' Errors go to HandleError and are not rethrown. Finally closes the connection and
                ' disposes the command whether or not the update succeeded.
                Try
                    sql.Connection = DataAccess.ConnectionManager.GetConnection
                    affectedRows = sql.ExecuteNonQuery
                Catch ex As SqlClient.SqlException
                    HandleError(ex.Message, 0, "frmSelfService:tmrCheckOutTimer_Timer()", 0, False)
                Catch ex As Exception
                    HandleError(ex.Message, 0, "frmSelfService:tmrCheckOutTimer_Timer()", 0, False)
                Finally
                    sql.Connection.Close()
                    sql.Dispose()
                End Try
            End If


            If globalsettings.AutoDelete AndAlso globalsettings.AutoDeleteValue <> 0 Then

                Dim m As Integer = globalsettings.AutoDeleteValue
                ' With a value of 6, rows with an InDate older than six months are deleted. Rows
                ' that never got an InDate are also deleted if their RegDate is older than that.
                Dim delDate As Date = Now.AddMonths(-Math.Abs(m))

                If m Then
                    Dim sql As New SqlClient.SqlCommand

                    sql.Parameters.Add("@delDato", SqlDbType.DateTime)
                    sql.Parameters("@delDato").Value = delDate
                    Dim sqlString As String = "delete from visitinfo where InDate < @delDato OR (RegDate < @delDato AND InDate IS NULL)"
                    sql.CommandText = sqlString

                    Try
                        sql.Connection = DataAccess.ConnectionManager.GetConnection
                        affectedRows = sql.ExecuteNonQuery
                    Catch ex As SqlClient.SqlException
                        HandleError(ex.Message, 0, "frmSelfService:tmrCheckOutTimer_Timer()", 0, False)
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "frmSelfService:tmrCheckOutTimer_Timer()", 0, False)
                    Finally
                        sql.Connection.Close()
                        sql.Dispose()
                    End Try
                End If
            End If


        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService:tmrCheckOutTimer_Timer()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the EvakFilePath file into a tmp folder under the application directory, creating the
    ''' folder if needed and overwriting an earlier copy. It then deletes a same-named file on the
    ''' FTP server if one exists and uploads the copy. Each step catches its own errors, so a failed
    ''' copy still leads to the delete and upload attempts.
    ''' </summary>
    Sub UploadFileUsingFTP()
        Try
            Dim SourceFilePath As String = globalsettings.EvakFilePath
            Dim SourceFileInfo As New IO.FileInfo(SourceFilePath)
            Dim TmpFolderPath As String = My.Application.Info.DirectoryPath & "\tmp"
            Try
                If IO.Directory.Exists(TmpFolderPath) Then
                    IO.File.Copy(SourceFilePath, TmpFolderPath & "\" & SourceFileInfo.Name, True)
                Else
                    IO.Directory.CreateDirectory(TmpFolderPath)
                    IO.File.Copy(SourceFilePath, TmpFolderPath & "\" & SourceFileInfo.Name, True)
                End If
            Catch ex As Exception
                HandleError(ex.Message, 0, "UploadFileUsingFTP()", 0, False)
            End Try

            ' Server address and credentials come from My.Settings.
            Dim ftp As New FTP.FTPclient(My.Settings.FtpAddress, My.Settings.FtpUsername, My.Settings.FtpPassword)

            Try
                If ftp.FtpFileExists(TmpFolderPath & "\" & SourceFileInfo.Name) Then
                    ftp.FtpDelete(TmpFolderPath & "\" & SourceFileInfo.Name)
                End If
            Catch ex As Exception
                HandleError(ex.Message, 0, "UploadFileUsingFTP()", 0, False)
            End Try

            Try
                ftp.Upload(TmpFolderPath & "\" & SourceFileInfo.Name, "")
            Catch ex As Exception
                HandleError(ex.Message, 0, "UploadFileUsingFTP()", 0, False)
            End Try

        Finally
            ' Finally aborts ftpThread in every case. A ThreadAbortException from this is caught
            ' without being reported, and any other exception goes to HandleError.
            Try
                ftpThread.Abort()
            Catch ex As Threading.ThreadAbortException

            Catch ex As Exception
                HandleError(ex.Message, 0, "UploadFTP", 0, False)
            End Try
        End Try
    End Sub

    Private Sub tmrResetWindow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrResetWindow.Tick
        ' Counts ticks. After iRefreshTime ticks it prepares the form for a new entry, clears the
        ' counter and stops the timer, so counting resumes only when the timer is started again.
        iRefreshWindow += 1
        If iRefreshWindow >= iRefreshTime Then
            GetReadyForNewEntry()
            iRefreshWindow = 0
            tmrResetWindow.Stop()
        End If
    End Sub

    Private Sub tmrKeyboard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrKeyboard.Tick
        Dim p() As Process = Process.GetProcessesByName("TABTIP") 'Windows onscreen keyboard

        ' Each tick starts the keyboard unless a CompanyPanel control in pnlMain is visible or
        ' CoolNDA1 is visible. When pnlMain has no CompanyPanel, only CoolNDA1's visibility
        ' decides.
        If pnlMain.Controls.ContainsKey("CompanyPanel") Then
            If pnlMain.Controls.Item("CompanyPanel").Visible = False Then
                If CoolNDA1.Visible = False Then
                    StartTABTIP()
                End If
            End If
        Else
            If CoolNDA1.Visible = False Then
                StartTABTIP()
            End If
        End If
    End Sub


End Class
