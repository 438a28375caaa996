' Handles barcodes for the guestbook: it stores barcode action and sound settings, makes barcode
' strings, and turns scanner keystrokes into complete barcodes. Barcode strings come either from a
' time-plus-counter scheme or from a KeyGenerator on the shared connection. Both HandleBarcode
' overloads buffer characters between two prefix characters and share one buffer and flag per
' instance. Once a barcode is complete they start a timer passed in by the caller, and they
' swallow keys while it runs. HandleBarcodeAdminInput takes a finished barcode, checks the licence
' and looks up the visit. By the action chosen from the visit's status, it checks the visit in,
' checks it out, edits it or checks it in again, then runs alerts, GuestNet updates and the
' optional barrier signal.
Option Strict On
Option Explicit On

Namespace Types
''' <summary>
''' The generator methods and HandleBarcodeAdminInput are Shared; only the keystroke buffer and the
''' setting properties belong to an instance.
''' </summary>
Public NotInheritable Class Barcodes
    Public LastError As String
    Private m_id As Integer
    Private m_SelfCheckIn As Short
    Private m_SelfCheckOut As Short
    Private m_SelfPre As Short
    Private m_AdminCheckIn As Short
    Private m_AdminCheckOut As Short
    Private m_AdminPre As Short
    Private m_SoundNo As Boolean
    Private m_SoundInternal As Boolean
    Private m_SoundFile As Boolean
    Private m_SoundOK As String
    Private m_SoundError As String
    Private WithEvents oCurrencyManager As CurrencyManager
    Private WithEvents oEntry As Entry
    Private oBinder As Guestbook.Data.Bind.DataSourceBinder
    Private dt As DataTable

    Public Property ID() As Integer
        Get
            Return m_id
        End Get
        Set(ByVal value As Integer)
            m_id = value
        End Set
    End Property

    ''' <summary>
    ''' SelfCheckIn through AdminPreChecked are six Short action values, one for each pair of
    ''' Self/Admin and the in, out and pre-checked states. This class only stores them and checks no
    ''' range.
    ''' </summary>
    Public Property SelfCheckIn() As Short
        Get
            Return m_SelfCheckIn
        End Get
        Set(ByVal value As Short)
            m_SelfCheckIn = value
        End Set
    End Property

    Public Property SelfCheckOut() As Short
        Get
            Return m_SelfCheckOut
        End Get
        Set(ByVal value As Short)
            m_SelfCheckOut = value
        End Set
    End Property

    Public Property SelfPreChecked() As Short
        Get
            Return m_SelfPre
        End Get
        Set(ByVal value As Short)
            m_SelfPre = value
        End Set
    End Property

    Public Property AdminCheckIn() As Short
        Get
            Return m_AdminCheckIn
        End Get
        Set(ByVal value As Short)
            m_AdminCheckIn = value
        End Set
    End Property

    Public Property AdminCheckOut() As Short
        Get
            Return m_AdminCheckOut
        End Get
        Set(ByVal value As Short)
            m_AdminCheckOut = value
        End Set
    End Property

    Public Property AdminPreChecked() As Short
        Get
            Return m_AdminPre
        End Get
        Set(ByVal value As Short)
            m_AdminPre = value
        End Set
    End Property

    Public Property EmployeeActive As Short
    Public Property NoActions As Short
    Public Property SelfDelete As Short
    Public Property SelfNoAction As Short

    ''' <summary>
    ''' NoSound, InternalSound and SoundFromFile are independent flags here, so nothing stops more
    ''' than one of them being set at once.
    ''' </summary>
    Public Property NoSound() As Boolean
        Get
            Return m_SoundNo
        End Get
        Set(ByVal value As Boolean)
            m_SoundNo = value
        End Set
    End Property

    Public Property InternalSound() As Boolean
        Get
            Return m_SoundInternal
        End Get
        Set(ByVal value As Boolean)
            m_SoundInternal = value
        End Set
    End Property

    Public Property SoundFromFile() As Boolean
        Get
            Return m_SoundFile
        End Get
        Set(ByVal value As Boolean)
            m_SoundFile = value
        End Set
    End Property

    ''' <summary>
    ''' SoundOk and SoundError are stored as given; no path or content check happens here.
    ''' </summary>
    Public Property SoundOk() As String
        Get
            Return m_SoundOK
        End Get
        Set(ByVal value As String)
            m_SoundOK = value
        End Set
    End Property

    Public Property SoundError() As String
        Get
            Return m_SoundError
        End Get
        Set(ByVal value As String)
            m_SoundError = value
        End Set
    End Property


    ''' <summary>
    ''' Builds an ID from the hex seconds since a fixed reference moment, then the hex counter, then
    ''' left-pads with zeros to at least 11 characters. For example, an 8-digit seconds value plus
    ''' counter 5 gives 9 characters, so the loop for i = 9 To 10 adds "00".
    ''' </summary>
    Public Shared Function CreateBarCodeID() As String
        ' A Static in a Shared function keeps one counter for the whole process, across all calls.
        Static BarcodeCounter As Long
        Try
            Dim sb As New System.Text.StringBuilder
            Dim extra As String

            BarcodeCounter = BarcodeCounter + 1

            ' When the counter passes 255, the sleep of just over a second makes the seconds value
            ' move on before the counter restarts at 0. This keeps the next IDs apart from those
            ' already issued in the current second.
            If BarcodeCounter > 255 Then
                System.Threading.Thread.Sleep(1100)
                BarcodeCounter = 0
            End If

            Dim seconds As Long = DateDiff("s", "01/01/2007 12:00:00 AM", Now)
            sb.Append(Hex(seconds))
            sb.Append(Hex(BarcodeCounter))
            extra = ""
            ' If the string is already 11 or more characters long, the loop runs zero times and
            ' nothing is prepended.
            For i = sb.Length To 10
                extra += "0"
            Next
            sb.Insert(0, extra)

            Return sb.ToString
        Catch ex As Exception
            HandleError(ex.Message, 0, "Barcodes:CreateBarCode()")
            ' On any exception the error is logged and an empty string comes back, so callers must
            ' treat "" as failure.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Takes the next permanent key from a KeyGenerator built on the shared connection; on failure
    ''' it logs and returns "".
    ''' </summary>
    Public Shared Function CreateBarcode() As String
        Static newKey As String
        Try
            Dim oKeyGen As KeyGenerator
            oKeyGen = New KeyGenerator(DataAccess.ConnectionManager.GetConnection(), "1", 1)
            newKey = oKeyGen.NextKey.ToString
            Return newKey
        Catch ex As Exception
            HandleError(ex.Message, 0, "Barcodes:CreateBarCode()")
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Same as CreateBarcode but asks the generator for NextTempKey instead of NextKey.
    ''' </summary>
    Public Shared Function ReadBarcode() As String
        Static tempKey As String
        Try
            Dim oKeyGen As KeyGenerator
            oKeyGen = New KeyGenerator(DataAccess.ConnectionManager.GetConnection(), "1", 1)
            tempKey = oKeyGen.NextTempKey.ToString
            Return tempKey
        Catch ex As Exception
            HandleError(ex.Message, 0, "Barcodes:ReadBarCode()")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Has no Try block, so connection or Reset errors propagate to the caller, unlike the other
    ''' generator methods.
    ''' </summary>
    Public Shared Sub ResetBarcodes()
        Dim oKeyGen As KeyGenerator
        oKeyGen = New KeyGenerator(DataAccess.ConnectionManager.GetConnection(), "1", 1)
        oKeyGen.Reset()
    End Sub

    ''' <summary>
    ''' Shared by both HandleBarcode overloads on this instance: the flag marks that the opening
    ''' prefix has been seen, and the string collects the characters.
    ''' </summary>
    Public bBarcodeRecording As Boolean
    Public sRecordedBarcode As String

    ''' <summary>
    ''' Works like a small state machine over single keystrokes. The first prefix starts recording,
    ''' the following characters are appended, and the next prefix ends the barcode and starts
    ''' processtimer. keyAscii is set to 0 through ByRef so the caller drops every key consumed
    ''' here.
    ''' </summary>
    Overloads Function HandleBarcode(ByRef keyAscii As Short, ByRef processtimer As Timer) As String
        Try
            ' While the timer runs, every key is swallowed and "" is returned, so keys cannot
            ' start a new barcode during processing.
            If Not processtimer.Enabled Then

                If keyAscii = Asc(My.Settings.APPLICATION_BARCODEPREFIX) Then
                    If bBarcodeRecording Then
                        bBarcodeRecording = False

                        ' Two prefixes in a row give an empty barcode. In that case the timer is
                        ' not started and keyAscii is left as it is, so this closing prefix still
                        ' reaches the caller.
                        If sRecordedBarcode = "" Then
                            Return sRecordedBarcode
                        End If
                        processtimer.Enabled = True
                        processtimer.Start()
                        keyAscii = 0
                        Return sRecordedBarcode ' Return a full recorded barcode

                    Else
                        bBarcodeRecording = True
                        sRecordedBarcode = ""
                        keyAscii = 0
                    End If
                Else
                    If bBarcodeRecording Then
                        sRecordedBarcode = sRecordedBarcode + Chr(keyAscii)
                        keyAscii = 0
                    End If
                End If

            Else
                keyAscii = 0
                Return ""
            End If

            ' Returns the buffer on every other key. This is the partial barcode while recording,
            ' and the last completed one outside recording, because only an opening prefix clears
            ' it.
            Return sRecordedBarcode

        Catch ex As Exception
            HandleError(ex.Message, 0, "Barcodes:HandleBarcode()")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Same state machine as the keyAscii overload, but suppresses consumed keys through e.Handled
    ''' instead of zeroing a key code.
    ''' </summary>
    Overloads Function HandleBarcode(ByRef e As System.Windows.Forms.KeyPressEventArgs, ByRef processtimer As Timer) As String
        Try
            If Not processtimer.Enabled Then

                If e.KeyChar = My.Settings.APPLICATION_BARCODEPREFIX Then
                    If bBarcodeRecording Then
                        bBarcodeRecording = False

                        If sRecordedBarcode = "" Then
                            Return sRecordedBarcode
                        End If
                        processtimer.Enabled = True
                        processtimer.Start()
                        e.Handled = True
                        Return sRecordedBarcode ' Return a full recorded barcode

                    Else
                        bBarcodeRecording = True
                        sRecordedBarcode = ""
                        e.Handled = True
                    End If
                Else
                    If bBarcodeRecording Then
                        sRecordedBarcode = sRecordedBarcode + e.KeyChar
                        e.Handled = True
                    End If
                End If

            Else
                e.Handled = True
                Return ""
            End If

            Return sRecordedBarcode

        Catch ex As Exception
            HandleError(ex.Message, 0, "Barcodes:HandleBarcode()")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the barcode was dealt with, including a not-found visit, and False on
    ''' licence refusal, save failure or an unexpected exception.
    ''' </summary>
    Public Shared Function HandleBarcodeAdminInput(ByRef sBarCode As String) As Boolean

        Try

            Dim License As New LANBETEC.Guestbook.Utilities.LicenceKey
            License = DataAccess.LicenseDAC.GetLicense
            ' ValidateKey is first tried on the key object itself; if that throws, it is retried
            ' through a cast to License.
            If Not License Is Nothing Then
                Try
                    License.ValidateKey()
                Catch
                    CType(License, LANBETEC.Guestbook.Utilities.License).ValidateKey()
                End Try
            End If

            If Not License.HasBarcode Then
                MsgBox(PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED), MsgBoxStyle.Information)
                Return False
            End If

            ' Microsoft.VisualBasic.Collection is 1-based, so Item(1) is the first visit found.
            Dim col As New Microsoft.VisualBasic.Collection
            col = inH.SearchForBarcode(sBarCode)

            If col.Count < 1 Then
                frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_NOTFOUND), True, False, 5)
                Return True
            End If

            If col.Item(1) Is Nothing Then
                frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_ERROR) & Environment.NewLine & "Visit looked up by barcode seems to be empty.", True, False, 10)
                Return True
            End If

            Dim oEntry As Entry = CType(col.Item(1), Entry)

            Dim action As String
            action = ""
            ' Chooses the action set for the visit's status: 1 in, 2 out, 0 pre-checked. Any other
            ' status leaves action empty.
            Select Case CType(oEntry.VisitStatus, Integer)
                Case 1 ' in
                    action = CType(barcodeActions.AdminCheckIn, String)
                Case 2 ' out
                    action = CType(barcodeActions.AdminCheckOut, String)
                Case 0 ' pre
                    action = CType(barcodeActions.AdminPreChecked, String)
            End Select

            Dim lInList As New List(Of String)
            Dim lBarcodes As New List(Of String)
            Dim oEntryNewVisit As New Entry

            Select Case action
                Case CStr(BARCODE_ACTION_CHECKIN)
                    ' A pre-checked visit is copied with CopyTo and keeps its RegDate. Other
                    ' statuses go through CopyToNewVisit and also get RegDate stamped now.
                    If oEntry.VisitStatus = 0 Then ' existing pre check-in
                        oEntry.CopyTo(oEntryNewVisit)
                        oEntryNewVisit.VisitStatus = 1
                        oEntryNewVisit.InDate = Now
                        oEntryNewVisit.OutDate = Nothing
                        lInList.Add(oEntryNewVisit.Id)
                    Else
                        oEntry.CopyToNewVisit(oEntryNewVisit)
                        oEntryNewVisit.VisitStatus = 1
                        oEntryNewVisit.InDate = Now
                        oEntryNewVisit.OutDate = Nothing
                        oEntryNewVisit.RegDate = Now
                        lInList.Add(oEntryNewVisit.Id)
                    End If

                    ' A failed save returns before alerts, GuestNet and the barrier, so none of
                    ' them run for an unsaved check-in.
                    If Not DataAccess.VisitsDAC.SaveEntry(oEntryNewVisit) Then
                        frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_ERROR) & Environment.NewLine & DataAccess.VisitsDAC.LastError, True, False, 10)
                        Return False
                    End If

                    ' mail-warning
                    frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_CHECKEDIN), False, True, 5)
                    Try
                        ' Each thread is joined at once, so this call blocks until mail alerts
                        ' finish, and SMS alerts run only after them.
                        If Not ExcludeAlertList.Contains(oEntryNewVisit.VisitEmployee) Then
                            Dim ap As New AlertProc(oEntryNewVisit)
                            Dim newThread As New System.Threading.Thread(AddressOf ap.DoMailAlertsOnCheckIn)
                            newThread.Start()
                            newThread.Join()

                            If License.HasSMS Then
                                Dim newThread2 As New System.Threading.Thread(AddressOf ap.DoSMSAlertsOnCheckIn)
                                newThread2.Start()
                                newThread2.Join()
                            End If
                            ' With an exclusion period set, the employee is added to
                            ' ExcludeAlertList, and later check-ins for that employee skip alerts
                            ' while the employee stays in the list.
                            If alertActions.AlertExcludeMinutes > 0 Then
                                ExcludeAlertList.Add(oEntryNewVisit.VisitEmployee)
                            End If
                        End If

                    Catch ex As Exception
                        MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "Barcodes.HandleBarcodeInput()") & ":" & Environment.NewLine & ex.Message)
                    End Try

                    ' Each side effect has its own Try, so a failing alert, GuestNet call or port
                    ' write is logged without stopping the steps that follow.
                    Try
                        If License.HasGuestNet Then
                            Dim s As Proxy.Types.GuestNetHP = DataAccess.GuestNetDAC.LoadSettings
                            GuestNetHelper.AddUser(s, oEntryNewVisit)
                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1)
                    End Try

                    'Open barrier on checkin
                    Try
                        ' The barrier signal is sent only when opening on check-in is enabled, the
                        ' provider setting is 0 and a COM port name is configured.
                        If globalsettings.PortOpenOnCheckIn = True And globalsettings.PortautomationProvider = 0 And globalsettings.ComPort <> "" Then
                            usbcomm = Communication.Instance
                            usbcomm.Communication_Set(300, 8)
                            usbcomm.openCOM(globalsettings.ComPort)

                            If usbcomm.serialIsOpen Then
                                usbcomm.serialWrite(stringToHEX("a"), 0, stringToHEX("a").Length)
                            End If

                            ' CloseCOM is called whether or not the port opened.
                            usbcomm.CloseCOM()
                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1)
                    End Try

                Case CStr(BARCODE_ACTION_CHECKOUT)
                    lBarcodes.Add(oEntry.Id)
                    ' Checks out by passing this visit's Id with status 2, the value the status
                    ' mapping above treats as out.
                    If Not DataAccess.VisitsDAC.ChangeCheckState(lBarcodes, 2) Then
                        frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_ERROR) & Environment.NewLine & DataAccess.VisitsDAC.LastError, True, False, 10)
                        Return False
                    End If
                    Try
                        If globalsettings.PortOpenOnCheckOut = True And globalsettings.PortautomationProvider = 0 And globalsettings.ComPort <> "" Then
                            usbcomm = Communication.Instance
                            usbcomm.Communication_Set(300, 8)
                            usbcomm.openCOM(globalsettings.ComPort)

                            If usbcomm.serialIsOpen Then
                                usbcomm.serialWrite(stringToHEX("a"), 0, stringToHEX("a").Length)
                            End If

                            usbcomm.CloseCOM()
                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1)
                    End Try
                    frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_CHECKEDOUT), False, False, 5)

                    Try
                        ' Settings are loaded before the licence check, so a failing LoadSettings
                        ' is logged even without GuestNet. DeleteUser gets the original entry, not
                        ' a copy.
                        Dim s As Proxy.Types.GuestNetHP = DataAccess.GuestNetDAC.LoadSettings
                        If s.DeleteByCheckOut AndAlso License.HasGuestNet Then
                            GuestNetHelper.DeleteUser(s, oEntry)
                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1)
                    End Try

                Case CStr(BARCODE_ACTION_EDIT)
                    ' Opens the manual form modally over MDIMain. A save failure here only shows a
                    ' message box, so the method still returns True.
                    frmNewManual.SetupFields(oEntry, False, False)
                    If frmNewManual.ShowDialog(MDIMain) = System.Windows.Forms.DialogResult.OK Then
                        oEntryNewVisit = frmNewManual.GetEntry
                        If Not DataAccess.VisitsDAC.SaveEntry(oEntryNewVisit) Then
                            MsgBox(PMSG(My.Resources.ERR_DB_INLIST_SAVEERROR) & Environment.NewLine & DataAccess.VisitsDAC.LastError)
                        Else
                            WannaPrint(oEntryNewVisit)
                            subfrmIn.ReloadList()
                        End If
                    End If
                Case CStr(BARCODE_ACTION_CHECKINAGAIN)
                    ' Unlike the check-in case, this always creates a new visit copy, whatever the
                    ' current status.
                    oEntry.CopyToNewVisit(oEntryNewVisit)
                    oEntryNewVisit.VisitStatus = 1
                    oEntryNewVisit.InDate = Now
                    oEntryNewVisit.OutDate = Nothing
                    oEntryNewVisit.RegDate = Now
                    lInList.Add(oEntryNewVisit.Id)

                    If Not DataAccess.VisitsDAC.SaveEntry(oEntryNewVisit) Then
                        frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_ERROR) & Environment.NewLine & DataAccess.VisitsDAC.LastError, True, False, 10)
                        Return False
                    End If

                    ' mail-warning
                    frmBarcodeResult.DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_CHECKEDIN), False, True, 5)
                    Try
                        If Not ExcludeAlertList.Contains(oEntryNewVisit.VisitEmployee) Then
                            Dim ap As New AlertProc(oEntryNewVisit)
                            Dim newThread As New System.Threading.Thread(AddressOf ap.DoMailAlertsOnCheckIn)
                            newThread.Start()
                            newThread.Join()

                            If License.HasSMS Then
                                Dim newThread2 As New System.Threading.Thread(AddressOf ap.DoSMSAlertsOnCheckIn)
                                newThread2.Start()
                                newThread2.Join()
                            End If
                            If alertActions.AlertExcludeMinutes > 0 Then
                                ExcludeAlertList.Add(oEntryNewVisit.VisitEmployee)
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & Environment.NewLine & ex.Message)
                    End Try

                    Try
                        If License.HasGuestNet Then
                            Dim s As Proxy.Types.GuestNetHP = DataAccess.GuestNetDAC.LoadSettings
                            GuestNetHelper.AddUser(s, oEntryNewVisit)
                        End If
                    Catch ex As Exception
                        HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1)
                    End Try


                Case CType(barcodeActions.NoActions, String)
                    ' Do nothing....
            End Select

            ' Runs for every case that did not return early, including NoActions, so the in-list
            ' always shows the result.
            subfrmIn.ReloadList()

            Return True

        Catch ex As Exception
            ' Unexpected errors are both shown to the user and logged before False is returned.
            MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "modAppTools:HandleBarcodeAdmininput()") & Environment.NewLine & ex.Message)
            HandleError(ex.Message, 0, "HandleBarcodeAdminInput()")
            Return False
        End Try

    End Function

End Class
End Namespace
