' Handles the evacuation run and the self-service input steps. DoEvacuation loads the visitors
' still present. It can then export them to a file, start an upload thread, print, send SMS alerts
' and mail the file, each in its own Try block. RequestPassword and DisplayMessage each show one
' overlay and hide the other step controls. Each also stores a display time in a form field,
' resets a counter to zero, starts its timer and sets a flag; HideRequestPassword and HideMessage
' undo this and call GetReadyForNewEntry. The Finished handlers validate the current step, store
' it with StoreCurrentField, then call DoFinish on the last visible field or DisplayNext
' otherwise. On the first field, ShowVisitor and GetSearchList can offer earlier matching values.
Imports LANBETEC.Guestbook.Utilities
Imports System.Threading

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

#Region "Evacuation Screen"

    ''' <summary>
    ''' Runs four Try blocks in order: load and export or upload, print, SMS, mail. A failed
    ''' LoadEntries returns False rather than throwing, and Exit Sub then skips every later block
    ''' too.
    ''' </summary>
    Private Sub DoEvacuation()
        Try
            ' Must load entries to process
            If Not inH.LoadEntries(Collections.EntryHolder.VisitorType.Visitors_Still_Present) Then
                ' The error is both logged through HandleError and shown on screen. The display
                ' time falls back to 5 whenever SelfServiceMessageLength is zero or negative, so a
                ' setting of 0 gives 5 and a setting of 8 gives 8.
                HandleError(PMSG(My.Resources.ERR_EVACUATION_LOADENTRIES, inH.LastError), 0, "", 1, False)
                DisplayMessage(PMSG(My.Resources.ERR_EVACUATION_LOADENTRIES, inH.LastError), True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                Exit Sub

            Else
                ' The upload check is nested inside the export branch, so no upload thread is
                ' started unless SaveEvacFile is on.
                If My.MySettings.Default.SaveEvacFile = True Then
                    Dim sResults As String
                    ' An empty return string counts as success; any other text is treated as error
                    ' detail and shown on a new line under the resource message.
                    sResults = SaveToExcel(globalsettings.EvakFilePath, inH, True, False)
                    If sResults <> "" Then
                        HandleError(PMSG(Global.Guestbook.My.Resources.ERR_EVACUATION_SAVETOEXCEL, "") & Environment.NewLine & sResults, 0, "", 1, False)
                        DisplayMessage(PMSG(Global.Guestbook.My.Resources.ERR_EVACUATION_SAVETOEXCEL, "") & Environment.NewLine & sResults, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                    End If

                    If My.MySettings.Default.UploadFTP = True Then
                        If My.MySettings.Default.UploadFTP = True Then
                            ' At most one upload thread runs at a time from here. A new thread is
                            ' created when none exists yet or the previous one has ended. If an
                            ' earlier upload is still alive, this evacuation starts none.
                            If ftpThread Is Nothing Then
                                ftpThread = New Thread(AddressOf Me.UploadFileUsingFTP)
                                ftpThread.Start()
                            ElseIf Not ftpThread.IsAlive Then
                                ftpThread = New Thread(AddressOf Me.UploadFileUsingFTP)
                                ftpThread.Start()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The method from ex.TargetSite is passed as the error location, so the log names the
            ' method that threw rather than this one.
            HandleError(ex.Message, 0, ex.TargetSite.ToString, 1, False)
        End Try

        ' Printing, alerts and mail are outside the first Try, so they still run after an
        ' exception in export or upload.
        Try
            If My.MySettings.Default.EvakPrint Then
                ' Printing relies on the entries already loaded into inH by the first block; an
                ' empty id list is passed with them.
                PrintListByIds(New List(Of String), inH, 0, False)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.TargetSite.ToString, 1, False)
            DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try

        Try
            ' The two SMS sends are independent flags. The visitor message goes to inH.EntryList,
            ' the still-present list loaded above. The employee list is fetched fresh from
            ' EmployeeDAC on each evacuation.
            Dim alertProc As New Types.AlertProc
            If alertActions.SendEvacuationSMSToVisitor Then
                ' Send message to visitors not yet checked out
                alertProc.SendSMSEvacuationMessageToVisitors(inH.EntryList, False)
            End If
            If alertActions.SendEvacuationSMSToEmployee Then
                ' Send message to all employees
                Dim listEmployees As List(Of Guestbook.Types.Employee)
                listEmployees = DataAccess.EmployeeDAC.GetList
                alertProc.SendEvacuationSMSToEmployees(listEmployees, False)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.TargetSite.ToString, 1, False)
        End Try

        Try
            If My.MySettings.Default.EvakSendMail = True Then
                ' Built from the evacuation mail settings, with credentials taken from
                ' alertActions.
                Dim Mail As New Mail.MailClient _
                    (globalsettings.EvacuationMailTo, _
                    globalsettings.EvacuationMailFrom, _
                    globalsettings.EvacuationMailSubject, _
                    globalsettings.EvacuationMailMessage, _
                    globalsettings.EvacuationSMTP)

                ' The attachment path is the same EvakFilePath that SaveToExcel writes to, so with
                ' SaveEvacFile on the mail carries the file just exported.
                Mail.AttachmentPath = globalsettings.EvakFilePath
                Mail.Username = alertActions.MailUsername
                Mail.Password = alertActions.MailPassword
                Mail.Domain = alertActions.MailDomain
                Mail.SendMailWithAttachment(Mail)
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.TargetSite.ToString, 1, False)
            DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Storing the display time and zeroing iPasswordTimeCount makes each request start a full
    ''' period; the default is 15. The field is cleared and masked with '*' before the panel is
    ''' shown, so no earlier entry stays visible.
    ''' </summary>
    Protected Friend Function RequestPassword(Optional ByVal iTimeToDisplay As Int32 = 15) As Boolean
        Try
            iPasswordDisplayTime = iTimeToDisplay
            iPasswordTimeCount = 0

            CoolPass1.txt.Text = ""
            CoolPass1.txt.PasswordChar = "*"
            CoolPass1.txt.ForeColor = Color.Black

            ' Prompt and help text come from the language entry for CurrentLanguage, so they
            ' follow the current language choice.
            CoolPass1.lblText.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PassWordText
            CoolPass1.lblHelpText.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PassWordHelpText

            ShowPasswordOnly()

            tmrPassWord.Enabled = True
            tmrPassWord.Start()
            bRequestPassword = True

            ' Focus is set last, after ShowPasswordOnly has made the panel visible, because a
            ' hidden WinForms control cannot take focus.
            CoolPass1.txt.Focus()
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService:RequestPassword()", 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Undoes RequestPassword. It also clears bEvacuate, so a pending evacuation state ends whether
    ''' or not a password was accepted, and then resets the form for the next visitor.
    ''' </summary>
    Protected Friend Sub HideRequestPassword()
        Try
            CoolPass1.txt.ForeColor = Color.Black
            CoolPass1.Visible = False
            tmrPassWord.Enabled = False
            tmrPassWord.Stop()
            bRequestPassword = False
            bEvacuate = False
            GetReadyForNewEntry()
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService:HideRequestPassword()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows one timed message. Errors get a red border and the failure sound; other messages get
    ''' _LightColor and the success sound. The countdown label shows the display time minus the
    ''' elapsed count.
    ''' </summary>
    Public Sub DisplayMessage(ByVal sText As String, ByVal bIsError As Boolean, ByVal bCheckedIn As Boolean, Optional ByVal iTimeToDisplay As Int32 = 5)
        Try
            iMessageDisplayTime = iTimeToDisplay
            iMessageTimeCount = 0

            ' Warning cool look
            If bIsError Then
                CoolMessage1.MsgPanel.BorderColor = Color.Red
                CoolMessage1.HelpTextPanel.BorderColor = Color.Red
            Else
                CoolMessage1.MsgPanel.BorderColor = _LightColor
                CoolMessage1.HelpTextPanel.BorderColor = _LightColor
            End If

            ' Play sound effect for result
            If bIsError Then
                PlayBarcodeSound(False)
            Else
                PlayBarcodeSound(True)
            End If

            CoolMessage1.MsgPanel.Text = sText
            ' The count was just reset, so the label first shows the full time; with
            ' iTimeToDisplay 5 it shows 5 - 0 = "5".
            CoolMessage1.lblMessage.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).DisplayMessage, CStr(iMessageDisplayTime - iMessageTimeCount))

            ShowMessageOnly()

            tmrSelfMessage.Enabled = True
            tmrSelfMessage.Start()
            bMessageVisible = True
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService:DisplayMessage()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Zeroes the count again so the next DisplayMessage or a stray tick starts from a clean state
    ''' before GetReadyForNewEntry runs.
    ''' </summary>
    Protected Friend Sub HideMessage()
        Try
            CoolMessage1.Visible = False
            tmrSelfMessage.Enabled = False
            tmrSelfMessage.Stop()
            bMessageVisible = False
            iMessageTimeCount = 0
            GetReadyForNewEntry()
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelfService:HideMessage()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every other step control so only the message is visible. The on-screen keyboard is
    ''' shown only when TouchScreen is set and OnScreenKeyboard is Gjestebok.
    ''' </summary>
    Private Sub ShowMessageOnly()
        CoolQuest1.Visible = False
        CoolPass1.Visible = False
        CoolChoice1.Visible = False
        CoolText1.Visible = False
        CoolDate1.Visible = False
        CoolNote1.Visible = False
        CoolScannedImage1.Hide()
        CoolVisitorImage1.Hide()
        CoolNDA1.Hide()
        CoolSearchList1.Visible = False

        If globalsettings.TouchScreen And globalsettings.OnScreenKeyboard = Types.KeyBoardType.Gjestebok Then
            KeyBoard1.Visible = True
        Else
            KeyBoard1.Visible = False
        End If
        ' The company panel may not exist in pnlMain. Indexing Controls by a missing key yields
        ' Nothing, so the ContainsKey guard avoids a null reference.
        If pnlMain.Controls.ContainsKey("CompanyPanel") Then pnlMain.Controls("CompanyPanel").Visible = False
        ' NextButton stays visible so the message can be dismissed before its timer runs out.
        NextButton.Visible = True
        StepLabel.Visible = False


        CoolMessage1.Visible = True
        CoolMessage1.Show()

        ' BringToFront puts the message above any sibling control that still overlaps it.
        CoolMessage1.BringToFront()
    End Sub

    ''' <summary>
    ''' Mirrors ShowMessageOnly for the password panel; here the message control is hidden and the
    ''' password control shown.
    ''' </summary>
    Private Sub ShowPasswordOnly()
        CoolQuest1.Visible = False
        CoolChoice1.Visible = False
        CoolText1.Visible = False
        CoolDate1.Visible = False
        CoolNote1.Visible = False
        CoolMessage1.Visible = False
        StepLabel.Visible = False
        NextButton.Visible = True
        CoolSearchList1.Visible = False

        If globalsettings.TouchScreen And globalsettings.OnScreenKeyboard = Types.KeyBoardType.Gjestebok Then
            KeyBoard1.Visible = True
        Else
            KeyBoard1.Visible = False
        End If

        CoolPass1.Visible = True
        CoolNDA1.Hide()
        CoolVisitorImage1.Hide()
        CoolScannedImage1.Hide()

        If pnlMain.Controls.ContainsKey("CompanyPanel") Then pnlMain.Controls("CompanyPanel").Visible = False

        CoolPass1.BringToFront()

    End Sub

    ''' <summary>
    ''' Invalid input keeps the step open for correction. With Recognition on and the current field
    ''' the first field, ShowVisitor may open a list of earlier matches. On a last field the entry
    ''' finishes anyway. On other fields DisplayNext is skipped while the list is showing, leaving
    ''' the choice to the visitor.
    ''' </summary>
    Protected Friend Sub CoolText1_Finished() Handles CoolText1.Finished
        If ValidateEnteredText(CoolText1.txt.Text) Then
            If fh.IsLastVisible(iCurField) Then
                If globalsettings.Recognition AndAlso fh.Fields(iCurField).IsFirstField Then
                    StoreCurrentField()
                    ShowVisitor()
                    DoFinish()
                Else
                    StoreCurrentField()
                    DoFinish()
                End If
            Else
                StoreCurrentField()
                If globalsettings.Recognition AndAlso fh.Fields(iCurField).IsFirstField Then
                    ShowVisitor()
                End If
                If Not CoolSearchList1.Visible Then DisplayNext()
            End If
        Else
            ' Invalid but required; correct it
            CoolText1.txt.SelectAll()
            CoolText1.txt.Focus()
        End If
    End Sub

#Region "Searching body part"

    ''' <summary>
    ''' Searches earlier visits for distinct values matching the typed text and opens the
    ''' recognition list when any row comes back. Empty text does nothing.
    ''' </summary>
    Private Sub ShowVisitor()
        If CoolText1.txt.Text <> "" Then
            ' The column index is DisplayOrder minus one, so a field with DisplayOrder 3 passes 2.
            Dim tseek As Types.Search = BuildVisitorSearch(fh.Fields(iCurField).DisplayOrder - 1, CoolText1.txt.Text)
            Dim dt As New DataTable
            ' This command is replaced by MakeDistinctSearchCommand; the Finally block disposes
            ' whichever command is held at that point.
            Dim comSelect As New SqlClient.SqlCommand

            Try
                comSelect = tseek.MakeDistinctSearchCommand
                comSelect.Connection = DataAccess.ConnectionManager.GetConnection
                dt = DataAccess.VisitsDAC.GetDistinctData(comSelect).Tables(0)
            Catch ex As Exception
                HandleError(ex.Message, 0, "SelfService.ShowVisitor()", 0, False)
            Finally
                ' Closing in Finally releases the connection even when the query throws. The
                ' Nothing check covers a failure before the connection was assigned.
                If comSelect.Connection IsNot Nothing Then comSelect.Connection.Close()
                comSelect.Dispose()
            End Try
            ' If the query failed, dt is still the empty table created above, so the count is 0
            ' and no list is shown.
            Dim numRows As Int32 = dt.Rows.Count
            ' A nonzero row count converts to True, so the list opens only when at least one match
            ' exists.
            If numRows Then
                Try
                    GetSearchList(dt)
                    If globalsettings.TouchScreen Then
                        ' Touch screens get 16-point list text and other screens 10-point.
                        CoolSearchList1.lvSearch.Font = New Font(CoolSearchList1.lvSearch.Font.FontFamily, 16, FontStyle.Regular)
                    Else
                        CoolSearchList1.lvSearch.Font = New Font(CoolSearchList1.lvSearch.Font.FontFamily, 10, FontStyle.Regular)
                    End If
                    CoolText1.Hide()
                    CoolSearchList1.Show()
                    CoolText1.Show()
                    CoolSearchList1.btnOk.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).SearchOKButton
                    CoolSearchList1.btnCancel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).SearchCancelButton
                    CoolSearchList1.lblText.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).RecognizeText
                    ' Focusing the list lets arrow keys and Enter pick a match at once.
                    CoolSearchList1.lvSearch.Focus()
                    CoolSearchList1.lvSearch.Select()
                Catch ex As InvalidOperationException
                    DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                Catch ex As Exception
                    DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                End Try
            End If
        ElseIf CoolText1.txt.Text = "" Then
            Exit Sub
        End If

    End Sub


#Region "Creating SearchList"


    ''' <summary>
    ''' Fills the recognition list from query rows. It adds one DisplayString column, plus a "Value"
    ''' &amp; StoreIndex column for each in-use search field in fh.Fields order, to both a new
    ''' DataTable and the list view. Each row of d must contain those named columns.
    ''' </summary>
    Sub GetSearchList(ByVal d As DataTable)
        Try

            Dim sTemp As String = ""

            Dim s As DataTable = New DataTable
            ' Window repainting of the list is frozen while it is rebuilt and released with IntPtr
            ' 0 after filling.
            LockWindowUpdate(CoolSearchList1.lvSearch.Handle)
            Me.Cursor = Cursors.WaitCursor
            s.Clear()
            CoolSearchList1.lvSearch.Clear()

            s.Columns.Add("DisplayString")

            For i = 0 To fh.Fields.Count - 1
                Dim f As Types.Field = fh.Fields(i)
                If f IsNot Nothing AndAlso f.IsInUse And f.IsSearchField Then
                    If Not (f.FieldType = Types.FieldType.CheckListBox Or f.FieldType = Types.FieldType.ListBox Or f.FieldType = Types.FieldType.ComboBox Or f.FieldType = Types.FieldType.TextBox _
                            Or f.FieldType = Types.FieldType.DateField Or f.FieldType = Types.FieldType.CoolNote) Then
                        s.Columns.Add("Value" & f.StoreIndex)
                        CoolSearchList1.lvSearch.Columns.Add("Value" & f.StoreIndex)
                    Else
                        s.Columns.Add("Value" & f.StoreIndex)
                        CoolSearchList1.lvSearch.Columns.Add("Value" & f.StoreIndex)
                    End If

                End If
            Next

            ' iColCount counts search columns per row and is reused after the loop to size the
            ' columns.
            Dim iColCount As Int64 = 0

            For Each r As DataRow In d.Rows
                iColCount = 0
                Dim sb As New System.Text.StringBuilder
                Dim nr As DataRow = s.NewRow()
                nr.BeginEdit()
                Dim lvItem As ListViewItem = New ListViewItem
                For i = 0 To fh.Fields.Count - 1
                    Dim f As Types.Field = fh.Fields(i)
                    If f IsNot Nothing AndAlso f.IsInUse And f.IsSearchField Then
                        ' A DBNull value becomes an empty string.
                        sTemp = IIf(r("Value" & f.StoreIndex) Is DBNull.Value, "", r("Value" & f.StoreIndex))
                        ' For values "Ann", "" and "Acme", the item text is "Ann" with subitems ""
                        ' and "Acme", and DisplayString is "Ann,  Acme", because empty values are
                        ' left out only of the joined string.
                        If iColCount = 0 Then
                            sb.Append(sTemp)
                            lvItem.Text = sTemp
                        Else
                            If sTemp <> "" Then
                                sb.Append(",  " & sTemp)
                            End If
                            Dim SubItem As ListViewItem.ListViewSubItem = New ListViewItem.ListViewSubItem(lvItem, sTemp)
                            lvItem.SubItems.Add(SubItem)
                        End If
                        nr("Value" & f.StoreIndex) = sTemp
                        iColCount += 1
                    End If
                Next
                CoolSearchList1.lvSearch.Items.Add(lvItem)
                nr("DisplayString") = sb.ToString
                nr.EndEdit()
                s.Rows.Add(nr)

            Next

            ' Each column gets list width divided by the column count, minus 25 divided by that
            ' count. With width 600 and 3 columns that is 200 - 8.33 = 191.67, stored as 192,
            ' leaving about 25 pixels across the row.
            For i = iColCount To 1 Step -1
                CoolSearchList1.lvSearch.Columns(CInt(i - 1)).Width = CoolSearchList1.lvSearch.Width / iColCount - (25 / (iColCount))
            Next

            ' The CurrencyManager for the new table is kept in oCurrencyManager. The first item is
            ' selected, which needs at least one row in d. The position handler is then called
            ' directly, so its work runs for the first row at once.
            oCurrencyManager = CType(Me.BindingContext(s), CurrencyManager)
            CoolSearchList1.lvSearch.Items(0).Selected = True
            CoolSearchList1.lvSearch.FocusedItem = CoolSearchList1.lvSearch.Items(0)

            CoolSearchList1.lvSearch.Items(0).EnsureVisible()
            oCurrencymanager_PositionChanged(Me, New EventArgs)

            LockWindowUpdate(New IntPtr(0))
            Me.Cursor = Cursors.Default
        Catch exp As NullReferenceException
            Me.Cursor = Cursors.Default
            HandleError(exp.Message, 0, "frmSelfService.GetSearchList()", 0, False)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HandleError(ex.Message, 0, "frmSelfService.GetSearchList()", 0, False)
        End Try


    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Same flow as the text step, without recognition. Invalid text is selected so typing replaces
    ''' it.
    ''' </summary>
    Protected Friend Sub CoolDate1_Finished() Handles CoolDate1.Finished
        If ValidateEnteredText(CoolDate1.txt.Text) Then
            If fh.IsLastVisible(iCurField) Then
                StoreCurrentField()
                DoFinish()
            Else
                StoreCurrentField()
                DisplayNext()
            End If
        Else
            ' Invalid but required; correct it
            CoolDate1.txt.SelectAll()
            CoolDate1.txt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' In company mode the focused item's Tag holds a Company. Its ID is passed through
    ''' StripIllegals with 50 and becomes sSelectedCompany, and the flow always moves on; with
    ''' nothing selected, nothing happens.
    ''' </summary>
    Protected Friend Sub CoolChoice1_Finished() Handles CoolChoice1.Finished
        If bCompanyModeOn Then
            If CoolChoice1.lvChoice.SelectedItems.Count > 0 Then
                sSelectedCompany = Tools.StripIllegals(CType(CoolChoice1.lvChoice.FocusedItem.Tag, Types.Company).ID, 50)
                SetSelectedCompany(True)
                DisplayNext()
            End If
        Else
            If CoolChoice1.lvChoice.SelectedItems.Count > 0 Then
                If ValidateEnteredText(CoolChoice1.lvChoice.FocusedItem.Text) Then
                    ' The last field finishes the entry only when the selected company has
                    ' LabelImgVisitor off. Otherwise the flow goes on to the next step.
                    ' With no company selected, the entry finishes.
                    If fh.IsLastVisible(iCurField) AndAlso Not (colCompanies.ContainsKey(sSelectedCompany) AndAlso colCompanies(sSelectedCompany).LabelImgVisitor) Then
                        StoreCurrentField()
                        DoFinish()
                    Else
                        StoreCurrentField()
                        DisplayNext()
                    End If
                Else
                    ' Invalid but required; correct it
                    CoolChoice1.lvChoice.Select()
                End If
            Else
                ' With no item selected, focus returns to the list so a choice can be made.
                CoolChoice1.lvChoice.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Yes stores "Ja"; every other result, including No or Cancel, stores "Nei". qAnswer is set
    ''' before StoreCurrentField runs.
    ''' </summary>
    Protected Friend Sub CoolQuest1_Finished(ByVal result As System.Windows.Forms.DialogResult, ByVal s As String) Handles CoolQuest1.Finished
        If result = System.Windows.Forms.DialogResult.Yes Then
            qAnswer = "Ja"
        Else
            qAnswer = "Nei"
        End If

        If fh.IsLastVisible(iCurField) Then
            StoreCurrentField()
            DoFinish()
        Else
            StoreCurrentField()
            DisplayNext()
        End If
    End Sub


    ''' <summary>
    ''' Same validation and advance rules as the text step, without recognition.
    ''' </summary>
    Protected Friend Sub CoolNote1_Finished() Handles CoolNote1.Finished
        If ValidateEnteredText(CoolNote1.txt.Text) Then
            If fh.IsLastVisible(iCurField) Then
                StoreCurrentField()
                DoFinish()
            Else
                StoreCurrentField()
                DisplayNext()
            End If
        Else
            CoolNote1.txt.SelectAll()
            CoolNote1.txt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Image steps have no validation; finishing always stores the field and either ends the entry
    ''' or moves on.
    ''' </summary>
    Private Sub CoolVisitorImage1_Finished() Handles CoolVisitorImage1.Finished
        If fh.IsLastVisible(iCurField) Then
            StoreCurrentField()
            DoFinish()
        Else
            StoreCurrentField()
            DisplayNext()
        End If
    End Sub

    Private Sub CoolScannedImage1_Finished() Handles CoolScannedImage1.Finished
        If fh.IsLastVisible(iCurField) Then
            StoreCurrentField()
            DoFinish()
        Else
            StoreCurrentField()
            DisplayNext()
        End If
    End Sub

    ''' <summary>
    ''' Declining an obligatory field shows the field's default text as a non-error message, with a
    ''' light border and success sound, and neither stores nor advances. Accepting, or declining an
    ''' optional field, stores it and moves on as in the other steps.
    ''' </summary>
    Protected Friend Sub CoolNDA1_Finished(ByVal result As System.Windows.Forms.DialogResult, ByVal s As String) Handles CoolNDA1.Finished
        If result = System.Windows.Forms.DialogResult.No Then
            If fh.Fields(iCurField).IsObligatory Then
                DisplayMessage(PMSG(fh.Fields(iCurField).Text(fh.Fields(iCurField).TextIndexAt(CurrentLanguage)).DefaultText, ""), False, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
            Else
                If fh.IsLastVisible(iCurField) Then
                    StoreCurrentField()
                    DoFinish()
                Else
                    StoreCurrentField()
                    DisplayNext()
                End If
            End If
        Else
            If fh.IsLastVisible(iCurField) Then
                StoreCurrentField()
                DoFinish()
            Else
                StoreCurrentField()
                DisplayNext()
            End If
        End If
    End Sub


End Class
