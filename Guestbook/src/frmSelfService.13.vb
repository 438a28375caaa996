' Handles barcode scans on the self-service form, plus the Next button, evacuation and list
' events. HandleBarcodeInput reloads the license, looks the code up, and picks an action from the
' found visit's status. It then checks the guest in, checks them out, or does nothing. After a
' check-in it saves the visit, signals a serial port, sends mail and SMS alerts and updates
' guest-network users, with a sound and an on-screen message each time. NextButton_Click passes
' control to whichever input control is visible, including the password prompt that the evacuation
' button raises. GetEntry and the list handlers keep the currency manager and its PositionChanged
' handler in step.
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports System.Threading
Imports Proxy.Types

Partial Public Class frmSelfService
Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Returns True when a scan was handled, including the not-found and empty-visit cases, and False
  ''' when an exception is caught. The Exit Function paths (no barcode license, a failed save or a
  ''' failed checkout) also return False, the default value of a Boolean function.
  ''' </summary>
  Public Function HandleBarcodeInput(ByVal sBarCode As String) As Boolean
    Try
      Try
        '' License
        lk = LicenseDAC.GetLicense
        If lk IsNot Nothing Then
          Try
            ' If validating through lk's declared type throws, the key is validated again as the
            ' License type. A second failure goes to the outer exception handlers.
            lk.ValidateKey()
          Catch
            CType(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey()
          End Try
        End If

        If CType(lk, LANBETEC.Guestbook.Utilities.License).HasBarcode = False Then
          ' Error sound pattern used throughout: the system exclamation when BarcodeSystemSound is
          ' set. Otherwise the user's error sound file plays only if user sounds are on and the
          ' file exists, and there is silence if not.
          Select Case My.Settings.BarcodeSystemSound
            Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
          End Select

          ' The display time falls back to 5 when SelfServiceMessageLength is 0 or negative. For
          ' example, 0 gives 5 while 8 stays 8; every message in this method uses the same rule.
          DisplayMessage(PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED, ""), True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
          Exit Function
        End If

        Dim c As New Collection
        ' Only the first item of the returned collection is used as the visit; any further items
        ' are ignored.
        c = modGlobal.inH.SearchForBarcode(sBarCode)

        ' An empty result is reported to the user but still counts as handled, so the method
        ' returns True rather than False.
        If c.Count < 1 Then
          '' no results
          Select Case My.Settings.BarcodeSystemSound
            Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
          End Select

          DisplayMessage(PMSG(My.Resources.SELFSERVICE_MESSAGE_BARCODE_NOTFOUND, ""), True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))

          Return True

        End If


        ' A collection holding Nothing at its first position is treated like a not-found result:
        ' an error sound and message, and True is returned.
        If c.Item(1) Is Nothing Then
          '' visit is nothing
          Select Case My.Settings.BarcodeSystemSound
            Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
          End Select

          DisplayMessage(PMSG(My.Resources.SELFSERVICE_MESSAGE_ERROR, "") & System.Environment.NewLine & _
                         "Visit looked up by barcode seems to be empty.", True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))

          Return True
        End If

        ' c.Item returns Object, so the visit is converted to Entry on assignment.
        Dim ovisit As Entry = c.Item(1)

        Dim sA As String = ""
        ' The visit status chooses the action string; statuses other than these three leave sA
        ' unchanged.
        Select Case ovisit.VisitStatus
          Case VisitStates.checkedin : sA = barcodeActions.SelfCheckIn
          Case VisitStates.checkedout : sA = barcodeActions.SelfCheckOut
          Case VisitStates.deleted : sA = barcodeActions.SelfPreChecked
        End Select

        Dim iList As New List(Of String)
        Dim itemList As New List(Of String)
        Dim oNew As New Entry

        ' sA is compared against the barcode action constants. The SelfDelete and SelfNoAction
        ' cases are empty and go straight to the success sound.
        Select Case sA

          Case BARCODE_ACTION_CHECKIN

            ' A visit in the deleted state is copied with CopyTo and checked in again as the same
            ' record. Any other visit goes through CopyToNewVisit and gets a fresh RegDate. In
            ' both paths InDate is set to now and OutDate is cleared to Date.MinValue.
            If ovisit.VisitStatus = VisitStates.deleted Then

              ovisit.CopyTo(oNew)
              oNew.VisitStatus = VisitStates.checkedin
              oNew.InDate = Now
              oNew.OutDate = Date.MinValue

              iList.Add(oNew.Id)

            Else

              ovisit.CopyToNewVisit(oNew)
              oNew.VisitStatus = VisitStates.checkedin
              oNew.InDate = Now
              oNew.OutDate = Date.MinValue
              oNew.RegDate = Now
              iList.Add(oNew.Id)

            End If

            ' On a failed save the message includes VisitsDAC.LastError. The port signal, alerts
            ' and guest-network step are then skipped.
            If Not VisitsDAC.SaveEntry(oNew) Then
              Select Case My.Settings.BarcodeSystemSound
                Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
              End Select

              DisplayMessage(PMSG(My.Resources.SELFSERVICE_MESSAGE_ERROR, "") & System.Environment.NewLine & VisitsDAC.LastError, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              Exit Function
            Else
              ' SelfServiceDontShowCheckOut also suppresses this check-in message. The text comes
              ' from the current language's CheckInMessage.
              If globalsettings.SelfServiceDontShowCheckOut = False Then
                DisplayMessage(PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).CheckInMessage, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              End If

              ''
              '' hardware is activated on checkin
              ''
              Try
                ' The port is driven here only when opening on check-in is enabled, no automation
                ' provider is set and a COM port is named. Each time it is opened, sent the hex
                ' form of "a" if it opened, and closed again. Failures are logged without stopping
                ' the check-in.
                If globalsettings.PortOpenOnCheckIn And globalsettings.PortautomationProvider = Nothing And globalsettings.ComPort <> "" Then
                  'ComPort open
                  usbcomm = Communication.Instance
                  usbcomm.Communication_Set(300, 8)
                  usbcomm.openCOM(globalsettings.ComPort)
                  If usbcomm.serialIsOpen Then
                    usbcomm.serialWrite(modAppTools.stringToHEX("a"), 0, modAppTools.stringToHEX("a").Length())
                  End If
                  usbcomm.CloseCOM()
                End If
              Catch ex As Exception
                HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1, False)
              End Try

              Try
                ' Employees already in ExcludeAlertList get no further alerts from this form. Each
                ' alert thread is joined right away, so mail then SMS run one after the other and
                ' the scan waits for both.
                If Not ExcludeAlertList.Contains(oNew.VisitEmployee) Then
                  Dim proc As New AlertProc(oNew)
                  Dim MailThread As New Thread(AddressOf proc.DoMailAlertsOnCheckIn)
                  MailThread.Start()
                  MailThread.Join()

                  '' license
                  If CType(lk, LANBETEC.Guestbook.Utilities.License).HasSMS Then
                    Dim SMSThread As New Thread(AddressOf proc.DoSMSAlertsOnCheckIn)
                    SMSThread.Start()
                    SMSThread.Join()
                  End If

                  ' The employee is added to the exclusion list only when AlertExcludeMinutes
                  ' exceeds Nothing (its type's default). This is what suppresses alerts on later
                  ' scans.
                  If alertActions.AlertExcludeMinutes > Nothing Then
                    ExcludeAlertList.Add(oNew.VisitEmployee)
                  End If
                End If
              Catch ex As Exception
                ' Alert failures are shown on screen but do not fail the scan, which still reaches
                ' the success sound.
                DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & System.Environment.NewLine & _
                               ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              End Try

              ''
              '' license
              ''
              Try
                ' Guest-network registration of the new visit runs only under a HasGuestNet
                ' license; failures are only logged.
                If CType(lk, LANBETEC.Guestbook.Utilities.License).HasGuestNet Then
                  Dim s As GuestNetHP = GuestNetDAC.LoadSettings
                  GuestNetHelper.AddUser(s, oNew)
                End If
              Catch ex As Exception
                modError.HandleError(ex.Message, 0, "SelfService.HandleBarcodeInput()", 1, False)
              End Try
            End If


          Case BARCODE_ACTION_CHECKOUT

            ' Checkout changes the state of the scanned visit itself, passed as a one-item list,
            ' instead of creating a new record.
            itemList.Add(ovisit.Id)

            If Not VisitsDAC.ChangeCheckState(itemList, VisitStates.checkedout) Then
              Select Case My.Settings.BarcodeSystemSound
                Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
              End Select

              DisplayMessage(PMSG(My.Resources.SELFSERVICE_MESSAGE_ERROR, "") & System.Environment.NewLine & VisitsDAC.LastError, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              Exit Function
            Else
              '
              'hardware is activated on checkout
              '
              Try
                ' Same open, write and close sequence as on check-in, gated by PortOpenOnCheckOut
                ' instead.
                If globalsettings.PortOpenOnCheckOut And globalsettings.PortautomationProvider = Nothing And globalsettings.ComPort <> "" Then
                  usbcomm = Communication.Instance
                  usbcomm.Communication_Set(300, 8)
                  usbcomm.openCOM(globalsettings.ComPort)
                  If usbcomm.serialIsOpen Then
                    usbcomm.serialWrite(modAppTools.stringToHEX("a"), 0, modAppTools.stringToHEX("a").Length())
                  End If
                  usbcomm.CloseCOM()
                End If
              Catch ex As Exception
                HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1, False)
              End Try


              If globalsettings.SelfServiceDontShowCheckOut = False Then
                DisplayMessage(PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).CheckOutMessage, ""), False, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              End If

              Try
                ' Settings are loaded before the license is checked, so a load failure is logged
                ' even when no user would be deleted.
                Dim s As GuestNetHP = GuestNetDAC.LoadSettings
                If s.DeleteByCheckOut Then
                  ''
                  '' license
                  ''
                  If CType(lk, LANBETEC.Guestbook.Utilities.License).HasGuestNet Then GuestNetHelper.DeleteUser(s, ovisit)
                End If
              Catch ex As Exception
                HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1, False)
              End Try
            End If


          Case barcodeActions.SelfDelete

          Case BARCODE_ACTION_CHECKINAGAIN

            ' Checking in again always creates a new visit through CopyToNewVisit, unlike the
            ' check-in case, which reuses a visit in the deleted state.
            ovisit.CopyToNewVisit(oNew)
            oNew.VisitStatus = VisitStates.checkedin
            oNew.InDate = Now
            oNew.OutDate = Date.MinValue
            oNew.RegDate = Now
            iList.Add(oNew.Id)

            ' This branch takes its error and success texts from the admin resource strings, not
            ' the self-service ones.
            If Not VisitsDAC.SaveEntry(oNew) Then
              Select Case My.Settings.BarcodeSystemSound
                Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
              End Select

              DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_ERROR, "") & System.Environment.NewLine & VisitsDAC.LastError, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              Exit Function
            Else
              If globalsettings.SelfServiceDontShowCheckOut = False Then
                DisplayMessage(PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_CHECKEDIN, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              End If

              ' Same alert handling as check-in, including the exclusion list and the joined mail
              ' and SMS threads.
              Try
                If Not ExcludeAlertList.Contains(oNew.VisitEmployee) Then
                  Dim proc As New AlertProc(oNew)
                  Dim MailThread As New Thread(AddressOf proc.DoMailAlertsOnCheckIn)
                  MailThread.Start()
                  MailThread.Join()

                  '' license
                  If CType(lk, LANBETEC.Guestbook.Utilities.License).HasSMS Then
                    Dim SMSThread As New Thread(AddressOf proc.DoSMSAlertsOnCheckIn)
                    SMSThread.Start()
                    SMSThread.Join()
                  End If

                  If alertActions.AlertExcludeMinutes > Nothing Then
                    ExcludeAlertList.Add(oNew.VisitEmployee)
                  End If
                End If
              Catch ex As Exception
                DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & System.Environment.NewLine & _
                               ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
              End Try

              ' Removes the scanned visit's guest-network user when DeleteByCheckOut is set and
              ' the license allows it; no user is added for the new visit in this branch.
              Try
                Dim s As GuestNetHP = GuestNetDAC.LoadSettings
                If s.DeleteByCheckOut Then
                  ''
                  '' license
                  ''
                  If CType(lk, LANBETEC.Guestbook.Utilities.License).HasGuestNet Then GuestNetHelper.DeleteUser(s, ovisit)
                End If
              Catch ex As Exception
                HandleError(ex.Message, 0, "Barcodes.HandleBarcodeInput()", 1, False)
              End Try
            End If

          Case barcodeActions.SelfNoAction

        End Select

        ' Reached by every action case that did not exit early, including the empty ones, so a
        ' scan that changed nothing still gives the success sound.
        Select Case My.Settings.BarcodeSystemSound
          Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
          Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundOk) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundOk)
        End Select

        Return True

      Catch ex As SqlClient.SqlException
        ' SQL errors are logged with their ErrorCode and other exceptions with 0. Both show the
        ' message and make the method return False.
        Select Case My.Settings.BarcodeSystemSound
          Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
          Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
        End Select
        HandleError(ex.Message, ex.ErrorCode, "SelfService.HandleBarcodeInput()", 1, False)
        DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "HandleBarcodeInput()") & ":" & System.Environment.NewLine & _
                       ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        Return False
      Catch ex As Exception
        Select Case My.Settings.BarcodeSystemSound
          Case True : My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
          Case False : If My.Settings.BarcodeUserSound Then If IO.File.Exists(My.Settings.BarcodeSoundError) Then My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
        End Select
        HandleError(ex.Message, 0, "SelfService.HandleBarcodeInput()", 0, False)
        DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "HandleBarcodeInput()") & ":" & System.Environment.NewLine & _
                       ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        Return False
      End Try

    Finally

    End Try

  End Function

#Region "Emergency"

  Private Sub Evacuate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEvacuate.Click

    ' Both flags are set before RequestPassword so that the Next button treats the entered
    ' password as an evacuation request rather than a close-down.
    bEvacuate = True
    bRequestPassword = True

    RequestPassword(15)

  End Sub

#End Region


#Region "Controls"

  Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
    ' Select Case True runs only the first visible control in this order, so a visible input
    ' control takes precedence over an open message.
    Select Case True
      Case CoolSearchList1.Visible : CoolSearchList1.btnOk.PerformClick()
      Case CoolChoice1.Visible : CoolChoice1_Finished()
      Case CoolText1.Visible : CoolText1_Finished()
      Case CoolNote1.Visible : CoolNote1_Finished()
      Case Me.CoolDate1.Visible : Me.CoolDate1_Finished()
      Case Me.CoolPass1.Visible

      Select Case True

          Case bEvacuate
            ' Both sides are lowered, so the password comparison ignores case. In evacuation mode
            ' a wrong password does nothing: no sound and no red text.
            If Me.CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
              ' DoEvacuation runs on its own thread and is not joined, so the evacuation message
              ' shows at once.
              EvacuationThread = New System.Threading.Thread(AddressOf Me.DoEvacuation)
              EvacuationThread.Start()
              DisplayMessage(PMSG(My.Resources.EVACUATION_MSG, ""), False, True,
                             IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
            End If
          Case Else
            ' A matching password sets AllowedClosedown before Close so the form may shut down; a
            ' mismatch beeps and turns the text red.
            If Me.CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
              Me.AllowedClosedown = True
              Me.Close()
            Else
              Call My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
              Me.CoolPass1.txt.ForeColor = Drawing.Color.Red
            End If

        End Select

      Case Me.bMessageVisible
        HideMessage()
      Case Me.CoolVisitorImage1.Visible
        ' An obligatory photo field finishes only once a picture has been captured; until then
        ' Next is ignored.
        If fh.Fields(iCurField).IsObligatory Then
          If Me.CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Captured Then
            CoolVisitorImage1_Finished()
          End If
        Else
          CoolVisitorImage1_Finished()
        End If
      Case Me.CoolScannedImage1.Visible
        ' An obligatory scanned image likewise needs an image in pbVisitor before Next moves on.
        If Me.CoolScannedImage1.Obligatory Then
          If Not Me.CoolScannedImage1.pbVisitor.Image Is Nothing Then
            CoolScannedImage1_Finished()
          End If
        Else
          CoolScannedImage1_Finished()
        End If

    End Select
  End Sub

  ''' <summary>
  ''' Returns the form's oEntry as the PositionChanged handler leaves it, or unchanged if the search
  ''' or binding throws.
  ''' </summary>
  Private Function GetEntry(ByVal entry As Guestbook.Types.Entry) As Guestbook.Types.Entry
    Dim search As New Search

    Try
      Dim theCommand As SqlClient.SqlCommand = search.MakeSearchCommand(entry)
      theCommand.Connection = ConnectionManager.GetConnection

      Dim theTable As DataTable = VisitsDAC.GetData(theCommand).Tables(0)

      ' The handler is called explicitly because a CurrencyManager raises PositionChanged only
      ' when the position actually changes, and a fresh binding may already sit at 0.
      oCurrencyManager = BindingContext.Item(theTable)
      oCurrencyManager.Position = 0
      oCurrencymanager_PositionChanged(Me, New System.EventArgs)
    Catch ex As Exception
      HandleError(ex.Message, 0, "frmSelfservice.GetEntry()", 0, False)
    End Try
    Return oEntry
  End Function

#End Region

#Region "Refresh form"

  Private Sub CoolSearchList1_ScrollList(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoolSearchList1.ScrollList
    ' While bRefreshWindow is set, scrolling stops tmrResetWindow, zeroes iRefreshWindow and
    ' restarts the timer, so user activity postpones the window reset.
    If bRefreshWindow Then
      tmrResetWindow.Stop()
      iRefreshWindow = 0
      tmrResetWindow.Start()
    End If
  End Sub

  Private Sub CoolSearchList1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoolSearchList1.SelectedIndexChanged
    ' ListView raises this event also when the selection is cleared, so an empty selection is
    ' ignored. Unlike the choice list, this handler does not restart the reset timer.
    If CType(sender, ListView).SelectedItems.Count > 0 Then
      Dim i As Integer = CType(sender, ListView).SelectedItems(0).Index

      ' update currency manager
      oCurrencyManager.Position = i

      ' update local controls
      oCurrencymanager_PositionChanged(Me, New System.EventArgs)

    End If
  End Sub
  Private Sub CoolChoice1_ScrollEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoolChoice1.ScrollEvent
    If bRefreshWindow Then
      tmrResetWindow.Stop()
      iRefreshWindow = 0
      tmrResetWindow.Start()
    End If
  End Sub

  ''' <summary>
  ''' Choosing an item restarts the reset timer the same way scrolling does, again only while
  ''' bRefreshWindow is set.
  ''' </summary>
  Private Sub CoolChoice1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoolChoice1.SelectedIndexChanged
    If bRefreshWindow Then
      tmrResetWindow.Stop()
      iRefreshWindow = 0
      tmrResetWindow.Start()
    End If
  End Sub

#End Region

End Class
