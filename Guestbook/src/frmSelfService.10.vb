' Completes a self-service registration and sends SMS for the selected button. DoFinish builds an
' Entry from the field helper fh, either new or from myEntry depending on bNew. It then adds guest
' network credentials, forces static text values and saves the entry, and only after a successful
' save does it run the button SMS, evacuation file, label printing, info panel update and alerts.
' DoButtonFunctions reads the form's button and sSelectedCompany to choose phone numbers. Both
' methods depend on form state shared with other parts of the class, such as globalsettings, lk,
' fh and ExcludeAlertList.
Imports Guestbook.DataAccess
Imports Guestbook.Types
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Mail
Imports LANBETEC.Guestbook.Utilities
Imports System.Threading
Imports Guestbook.Collections
Imports System.Threading.Thread
Imports Proxy.Types
Imports Guestbook.DataAccess.VisitsDAC
Imports Guestbook.DataAccess.LabelsDAC

Partial Public Class frmSelfService
    Inherits Form

#Region "Methods"


#Region "Finish"

    ''' <summary>
    ''' A failed save throws into the outer Catch, which logs and shows an error, so nothing is
    ''' printed, written or alerted for an unsaved entry. Later steps each have their own Try, so a
    ''' failure there does not undo earlier ones.
    ''' </summary>
    Private Sub DoFinish()
        Try
            ' Collect the data
            Dim en As New Entry
            ' A new registration is built from the field values alone; otherwise ToEntry is given
            ' the loaded myEntry as its base.
            If bNew = True Then
                en = fh.ToEntry
            Else
                en = fh.ToEntry(myEntry)
            End If
            ' With pre-registration on, InDate stays Nothing and VisitStatus is 0; otherwise
            ' InDate is the current time and VisitStatus is 1. IIf returns Object, so each value
            ' is converted on assignment.
            en.InDate = IIf(My.Settings.SelfServicePreRegister = True, Nothing, Now)
            en.OutDate = Nothing
            en.VisitStatus = IIf(My.Settings.SelfServicePreRegister = True, 0, 1)
            en.VisitCompany = colCompanies.Item(sSelectedCompany)

            ' Guest network failures are only logged, and the registration still goes on. Username
            ' and Password are set on en before AddUser, so if AddUser throws, the entry is still
            ' saved with those credentials.
            If lk.HasGuestNet Then
                Try
                    Dim gn As Proxy.Types.GuestNetHP = Guestbook.DataAccess.GuestNetDAC.LoadSettings
                    en.Username = gn.CreateUsername(en.Barcode)
                    en.Password = gn.CreatePassword
                    GuestNetHelper.AddUser(gn, en)
                Catch webex As WebException
                    ' The inner exception's message is preferred when there is one, and it is
                    ' logged under a separate context label.
                    If webex.InnerException Is Nothing Then
                        HandleError(webex.Message, 0, "Dofinish.AddGuestNet()", 1, False)
                    Else
                        HandleError(webex.InnerException.Message, 0, "Dofinish.AddGuestNet.WebException()", 1, False)
                    End If
                Catch ex As Exception
                    HandleError(ex.Message, 0, "Dofinish.AddGuestNet()", 1, False)
                End Try
            End If

            'We overwrite the static text fields, just in case...
            For Each f In fh.Fields
                ' Static text fields always get My.Settings.StaticText, whatever ToEntry produced.
                ' StoreIndex 1 to 16 maps to Value1 to Value16, so StoreIndex 3 writes Value3, and
                ' any other index is ignored.
                If f.FieldType = Field.FieldTypes.StaticText Then
                    Select Case f.StoreIndex
                        Case 1
                            en.Value1 = My.Settings.StaticText
                        Case 2
                            en.Value2 = My.Settings.StaticText
                        Case 3
                            en.Value3 = My.Settings.StaticText
                        Case 4
                            en.Value4 = My.Settings.StaticText
                        Case 5
                            en.Value5 = My.Settings.StaticText
                        Case 6
                            en.Value6 = My.Settings.StaticText
                        Case 7
                            en.Value7 = My.Settings.StaticText
                        Case 8
                            en.Value8 = My.Settings.StaticText
                        Case 9
                            en.Value9 = My.Settings.StaticText
                        Case 10
                            en.Value10 = My.Settings.StaticText
                        Case 11
                            en.Value11 = My.Settings.StaticText
                        Case 12
                            en.Value12 = My.Settings.StaticText
                        Case 13
                            en.Value13 = My.Settings.StaticText
                        Case 14
                            en.Value14 = My.Settings.StaticText
                        Case 15
                            en.Value15 = My.Settings.StaticText
                        Case 16
                            en.Value16 = My.Settings.StaticText
                    End Select
                End If
            Next

            ' Save
            If Not SaveEntry(en) Then
                ' The error combines the resource text with LastError, which is set by the failed
                ' save.
                Throw New Exception(PMSG(My.Resources.ERR_DB_UNABLETO_SAVE, "") & Environment.NewLine & LastError)
            End If

            'We disable the buttonfunctions...
            DoButtonFunctions(False)

            'Collect all the data now and we will fire the ToBePrinted if necessary next
            Dim ids As New List(Of String)
            ' Both collections hold only this entry, keyed and listed by en.Id, so
            ' PrintLabelsByIds finds the entry for each id.
            Dim printEntries As New EntryHolder

            ids.Add(en.Id)
            printEntries.Entries.Add(en.Id, en)

            'Do the evacnote before printing, to avoid the case where a user leaves during waiting for printing (low on resources)
            If My.Settings.SaveEvacFile = True Then
                ' A failed load is only logged, and the Excel file is still written from whatever
                ' inH then holds. SaveToExcel returns an empty string on success and error text
                ' otherwise.
                If inH.LoadEntries(EvacType.CurrentVisitors) = False Then
                    HandleError(PMSG(My.Resources.ERR_EVACUATION_LOADENTRIES, inH.LastError), 0, "", 1, False)
                End If
                Dim saveError As String = SaveToExcel(globalsettings.EvakFilePath, inH, True, False)
                If saveError <> "" Then
                    HandleError(PMSG(My.Resources.ERR_EVACUATION_SAVETOEXCEL, "") & Environment.NewLine & saveError, 0, "", 1, False)
                End If
            End If

            ' Parking printing is off unless PrintParking is set. With PrintIfField off it is
            ' always on. With PrintIfField on it needs a field name, and then it is on only if
            ' that field's value is non-empty after StripIllegals. Example: if the field maps to
            ' index 4 and Value4 strips to "AB123", PrintParking becomes True. If GetIndex returns
            ' anything outside 1 to 16, it stays False.
            Dim PrintParking = False
            If globalsettings.PrintParking Then
                If globalsettings.PrintIfField Then
                    If globalsettings.PrintParkingField <> "" Then
                        Select Case fh.GetIndex(globalsettings.PrintParkingField)
                            Case 1
                                If Tools.StripIllegals(en.Value1, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 2
                                If Tools.StripIllegals(en.Value2, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 3
                                If Tools.StripIllegals(en.Value3, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 4
                                If Tools.StripIllegals(en.Value4, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 5
                                If Tools.StripIllegals(en.Value5, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 6
                                If Tools.StripIllegals(en.Value6, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 7
                                If Tools.StripIllegals(en.Value7, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 8
                                If Tools.StripIllegals(en.Value8, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 9
                                If Tools.StripIllegals(en.Value9, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 10
                                If Tools.StripIllegals(en.Value10, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 11
                                If Tools.StripIllegals(en.Value11, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 12
                                If Tools.StripIllegals(en.Value12, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 13
                                If Tools.StripIllegals(en.Value13, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 14
                                If Tools.StripIllegals(en.Value14, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 15
                                If Tools.StripIllegals(en.Value15, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                            Case 16
                                If Tools.StripIllegals(en.Value16, 0) = "" Then
                                    PrintParking = False
                                Else
                                    PrintParking = True
                                End If
                        End Select
                    Else
                        PrintParking = False
                    End If
                Else
                    PrintParking = True
                End If
            Else
                PrintParking = False
            End If
            ' The label and parking flags are passed separately, so either can be printed alone. A
            ' print exception does not stop the flow: its text is added under the finish message.
            If globalsettings.PrintLabel Or PrintParking Then
                'Print label
                Try
                    PrintLabelsByIds(ids, printEntries, globalsettings.PrintLabel, PrintParking, False, False)

                    ' The finish message comes from the language entry for CurrentLanguage. The
                    ' display time defaults to 5 when SelfServiceMessageLength is zero or
                    ' negative.
                    DisplayMessage(PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Message, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                Catch ex As Exception
                    DisplayMessage(PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Message, "") & Environment.NewLine & ex.Message, False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
                End Try
            Else
                DisplayMessage(PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Message, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
            End If

            'Now do the prelist in ther info panel
            Try
                ' The info panel message comes from the first InfoField whose stored value is
                ' non-empty, passed through MakeMessage with the entry. If there is none, it comes
                ' from the first PreListInfo in lInfoFields. If neither exists, infomessage stays
                ' empty.
                Dim added = False
                Dim infomessage As String = ""

                'We will find the alternative message from first info field with value that is not string.empty
                For Each f As Field In fh.Fields
                    If f.FieldType = Field.FieldTypes.InfoField Then

                        Dim bind As New BindingContext
                        ' The value is read by property name through a BindingContext, so
                        ' StoreIndex 7 reads en.Value7.
                        Dim prop = bind.Item(en, "Value" & f.StoreIndex)

                        ' Empty info fields are skipped; if all are empty, the prelist
                        ' message is used instead.
                        If CStr(prop.Current) = "" Then Continue For

                        added = True
                        infomessage = Tools.MakeMessage(CStr(prop.Current), en)
                        Exit For
                    End If
                Next
                If added = False Then
                    'We run thru the prelist to get the message at this point
                    For Each inf As Info In lInfoFields
                        If inf.Type = Info.InfoType.PreListInfo Then
                            infomessage = Tools.MakeMessage(inf.Message, en)
                            Exit For
                        End If
                    Next
                End If

                ' Only an already open frmInfo is updated, found by matching its Name; if none is
                ' open, no panel is changed.
                For Each Form As Form In My.Application.OpenForms
                    If Form.Name = My.Forms.frmInfo.Name Then
                        CType(Form, frmInfo).UpdateStatus("", infomessage, en)
                        Exit For
                    End If
                Next
                added = False
            Catch ex As Exception
                HandleError(ex.Message, 0, "DoFinish()", 0, False)
            End Try

            'Do Alerts if any
            Try
                ' An employee in ExcludeAlertList gets no alerts. The employee is added after
                ' alerting only when AlertExcludeMinutes is above zero, which keeps repeat
                ' registrations from sending more alerts while the employee stays in the list.
                If ExcludeAlertList.Contains(en.VisitEmployee) = False Then
                    Dim AlertPro As New AlertProc(en)
                    ' Each thread is joined at once, so mail alerts finish before SMS alerts
                    ' start, and DoFinish blocks until both are done. An exception thrown inside a
                    ' thread is not passed to Join, so this Catch does not see it.
                    Dim mailth As New Threading.Thread(New Threading.ThreadStart(AddressOf AlertPro.DoMailAlertsOnRegistration))
                    mailth.Start()
                    mailth.Join()


                    ' SMS alerts run only when lk.HasSMS is true, while mail alerts do not depend
                    ' on it.
                    If lk.HasSMS Then
                        Dim smsth As New Threading.Thread(New Threading.ThreadStart(AddressOf AlertPro.DoSMSAlertsOnRegistration))
                        smsth.Start()
                        smsth.Join()
                    End If

                    If alertActions.AlertExcludeMinutes > 0 Then
                        ExcludeAlertList.Add(en.VisitEmployee)
                    End If
                End If
            Catch ex As Exception
                ' Logging and display are done here so that an alert failure is reported without
                ' reaching the outer Catch.
                HandleError(ex.Message, 0, "DoFinish()", 0, False)
                DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & Environment.NewLine & ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
            End Try
        Catch ex As Exception
            ' This handler catches the failed-save exception and any other unhandled error in the
            ' earlier steps.
            HandleError(ex.Message, 0, "DoFinish()", 0, False)
            DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & Environment.NewLine & ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Does nothing when no button is selected or its SendSMS is off. displaymsg only controls the
    ''' on-screen confirmation.
    ''' </summary>
    Private Sub DoButtonFunctions(Optional ByVal displaymsg As Boolean = True)
        If button Is Nothing Then Exit Sub
        If button.SendSMS Then
            Dim Alert As New Types.AlertProc
            Dim numbers As New List(Of String)
            ' A list separated by ";" is split and taken as given. A single value is tested
            ' instead, and if it fails the test, the numbers are taken from the button's company
            ' functions.
            If button.MobileNumber.Contains(";") Then
                numbers.AddRange(button.MobileNumber.Split(";"c))
            Else
                ' And binds tighter than Or, so a value passes if it is numeric, 8 characters long
                ' and starts with 4 or 9, or if it contains "+". Example: "91234567" and
                ' "+4712345678" pass, but "12345678" falls through to the company lookup.
                If IsNumeric(button.MobileNumber) And button.MobileNumber.Length = 8 And (button.MobileNumber.StartsWith("4") Or button.MobileNumber.StartsWith("9")) Or button.MobileNumber.Contains("+") Then
                    numbers.Add(button.MobileNumber)
                Else
                    Dim bcf As List(Of ButtonCompanyFunction) = ButtonDAC.GetFunctions(button.Id)
                    ' Only the function whose CompanyId equals sSelectedCompany is used. If none
                    ' matches, numbers stays empty.
                    Dim bcft = bcf.FirstOrDefault(Function(i) i.CompanyId = sSelectedCompany)
                    If bcft IsNot Nothing Then
                        numbers.AddRange(bcft.PhoneNumber.Split(";"c))
                    End If
                End If
            End If
            If lk.HasSMS Then
                ' Numbers are collected even when lk.HasSMS is false, but then nothing is sent.
                Alert.SendSMSToNumber(button.SMSMessage, numbers, True)
            End If
            If displaymsg Then
                ' The confirmation is shown whenever displaymsg is True, even if lk.HasSMS was
                ' false and no SMS went out.
                DisplayMessage(PMSG("SMS er blitt sendt til mottaker!", ""), False, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
            End If
        End If
    End Sub

#End Region


End Class
