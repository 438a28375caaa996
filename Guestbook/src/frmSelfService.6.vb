' Drives a self-service kiosk form by keyboard and steps it through a sequence of input fields.
' The KeyDown handler restarts the idle timer and swallows system key combinations while the form
' is visible. It also maps Tab and Return to completing whichever input control is visible, F2–F6
' to bottom-bar buttons, and Escape to cancelling, a password prompt or closing. Display,
' DisplayNext, DisplayPrevious and DisplayFirst share iCurField, bCompanyModeOn and Finish, and
' rely on fh for field order and positions. CaptureClick fills the scanned-image control through
' WiaScan.
Imports LANBETEC.Guestbook.Utilities
Imports System.Threading
Imports Guestbook.Types
Imports Guestbook.DataAccess
Partial Public Class frmSelfService
	Inherits System.Windows.Forms.Form

#Region " Form's Procedures (Private)"
	Private Sub frmSelfService_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' When refresh is enabled, any key press restarts the idle timer from zero, so the window
		' is not reset while the visitor is typing.
		If bRefreshWindow Then
			tmrResetWindow.Stop()
			iRefreshWindow = 0
			tmrResetWindow.Start()
		End If

		' Left and Down are kept from frmExt.HandleKeyDown; every other key is passed to it before
		' the form's own handling.
		If Not (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Down) Then
			frmExt.HandleKeyDown(sender, e)
		End If

		' While visible, Ctrl+Esc, Alt+Tab, Alt+Esc, Alt+F4 and both Windows keys are marked
		' handled; each right-hand side repeats the condition already tested, so it is True.
		If Me.Visible And e.Modifiers = (Keys.Control) And e.KeyCode = Keys.Escape Then e.Handled = (e.Modifiers = (Keys.Control) And e.KeyCode = Keys.Escape)
		If Me.Visible And e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.Tab Then e.Handled = (e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.Tab)
		If Me.Visible And e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.Escape Then e.Handled = (e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.Escape)
		If Me.Visible And e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.F4 Then e.Handled = (e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.F4)
		If Me.Visible And e.KeyCode = Keys.LWin Then e.Handled = True
		If Me.Visible And e.KeyCode = Keys.RWin Then e.Handled = True

		' Alt+Shift+F4 has Alt and Shift both in Modifiers, so the exact Alt match above misses it
		' and this line catches it.
		If Me.Visible And e.KeyCode = Keys.F4 And e.Alt And e.Shift Then e.Handled = True

		Dim button As Control
		Dim ThreadRX As Thread
		' The ElseIf chain acts on the first visible control in a fixed order, so an earlier
		' branch wins if two are visible; CoolText1 yields when the search list is also showing.
		If e.KeyCode = Keys.Tab And e.Modifiers = Keys.None Then
			If CoolText1.Visible AndAlso Not CoolSearchList1.Visible Then
				CoolText1_Finished()
			ElseIf CoolChoice1.Visible Then
				CoolChoice1_Finished()
			ElseIf CoolNote1.Visible Then
				CoolNote1_Finished()
			ElseIf CoolDate1.Visible Then
				CoolDate1_Finished()
			ElseIf CoolQuest1.Visible Then
				CoolQuest1.YesButton.PerformClick()
			ElseIf CoolSearchList1.Visible Then
				CoolSearchList1.btnOk.PerformClick()
			ElseIf CoolPass1.Visible Then
				If bEvacuate Then
					' The password match ignores case. A correct password starts DoEvacuation on
					' its own thread and shows the message; a wrong one does nothing here. The
					' message length falls back to 5 when the setting is 0 or less.
					If CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
						EvacuationThread = New Thread(AddressOf DoEvacuation)
						EvacuationThread.Start()
						DisplayMessage(PMSG(My.Resources.EVACUATION_MSG, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
					End If
				Else
					' AllowedClosedown is set before Close so the close is permitted; a wrong
					' password beeps and turns the text red instead.
					If CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
						AllowedClosedown = True
						Me.Close()
					Else
						My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
						CoolPass1.txt.ForeColor = Color.Red
					End If
				End If
			ElseIf bMessageVisible Then
				HideMessage()
			ElseIf CoolVisitorImage1.Visible Then
				' The photo step has three outcomes: Captured finishes, Opened takes the picture,
				' and any other mode resets the camera.
				If CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Captured Then
					CoolVisitorImage1_Finished()
				ElseIf CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Opened Then
					CoolVisitorImage1.btnCapture.PerformClick()
				Else
					CoolVisitorImage1.btnReset.PerformClick()
				End If
			ElseIf CoolScannedImage1.Visible Then
				' An obligatory scan with no image starts a scan instead of letting the visitor
				' skip; an optional scan finishes either way.
				If CoolScannedImage1.Obligatory Then
					If CoolScannedImage1.pbVisitor.Image IsNot Nothing Then
						CoolScannedImage1_Finished()
					Else
						' The scan runs on the UI thread, so this handler waits until it finishes
						' and the form takes no input meanwhile.
						CaptureClick()
					End If
				Else
					CoolScannedImage1_Finished()
				End If
			ElseIf CoolNDA1.Visible Then
				CoolNDA1.btnOK.PerformClick()
			End If
			e.Handled = (e.KeyCode = Keys.Tab)
		End If

		' Return repeats the Tab dispatch branch for branch, so a change to one should be mirrored
		' in the other; SuppressKeyPress keeps the Enter character from reaching the focused
		' control.
		If e.KeyCode = Keys.Return And e.Modifiers = Keys.None Then
			If CoolText1.Visible AndAlso Not CoolSearchList1.Visible Then
				CoolText1_Finished()
			ElseIf CoolChoice1.Visible Then
				CoolChoice1_Finished()
			ElseIf CoolNote1.Visible Then
				CoolNote1_Finished()
			ElseIf CoolDate1.Visible Then
				CoolDate1_Finished()
			ElseIf CoolQuest1.Visible Then
				CoolQuest1.YesButton.PerformClick()
			ElseIf CoolSearchList1.Visible Then
				CoolSearchList1.btnOk.PerformClick()
			ElseIf CoolPass1.Visible Then
				If bEvacuate Then
					If CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
						EvacuationThread = New Thread(AddressOf DoEvacuation)
						EvacuationThread.Start()
						DisplayMessage(PMSG(My.Resources.EVACUATION_MSG, ""), False, True, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
					End If
				Else
					If CoolPass1.txt.Text.ToLower = globalsettings.SelfServicePasswordValue.ToLower Then
						AllowedClosedown = True
						Me.Close()
					Else
						My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
						CoolPass1.txt.ForeColor = Color.Red
					End If
				End If
			ElseIf bMessageVisible Then
				HideMessage()
			ElseIf CoolVisitorImage1.Visible Then
				If CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Captured Then
					CoolVisitorImage1_Finished()
				ElseIf CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Opened Then
					CoolVisitorImage1.btnCapture.PerformClick()
				Else
					CoolVisitorImage1.btnReset.PerformClick()
				End If
			ElseIf CoolScannedImage1.Visible Then
				If CoolScannedImage1.Obligatory Then
					If CoolScannedImage1.pbVisitor.Image IsNot Nothing Then
						CoolScannedImage1_Finished()
					Else
						CaptureClick()
					End If
				Else
					CoolScannedImage1_Finished()
				End If
			ElseIf CoolNDA1.Visible Then
				CoolNDA1.btnOK.PerformClick()
			End If
			e.Handled = (e.KeyCode = Keys.Return And e.Modifiers = Keys.None)
			e.SuppressKeyPress = True
		End If

		' Each button whose ShortCutKey equals the key is acted on. Other than "Back", the button
		' goes to HGButton_KeyDown and the Sub exits at once, skipping Handled. "Back" resets a
		' captured photo or calls HGButton_Back, and the loop continues.
		If ((e.KeyCode = Keys.F2) Or (e.KeyCode = Keys.F3) Or (e.KeyCode = Keys.F4) Or (e.KeyCode = Keys.F5) Or (e.KeyCode = Keys.F6)) _
		   And e.Modifiers = Keys.None Then
			For Each button In hbbBottom.Controls
				If button.GetType Is GetType(HoverGradientButton) Then
					If CInt(CType(button, HoverGradientButton).ShortCutKey) = CInt(e.KeyCode) Then
						If CType(button, HoverGradientButton).Name <> "Back" Then
							HGButton_KeyDown(button, e)
							Exit Sub
						Else
							If CoolVisitorImage1.Visible AndAlso CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Captured Then
								CoolVisitorImage1.btnReset.PerformClick()
							Else
								HGButton_Back(sender, e)
							End If
						End If
					End If
				End If
			Next
			e.Handled = True
		End If

		' Escape closes the innermost state first: message, password prompt, then search list. If
		' a password is configured and no question, photo or NDA is showing, it asks for the
		' password. Otherwise each remaining control gets its own cancel, and the form closes if
		' none applies.
		If e.KeyCode = Keys.Escape Then
			If bMessageVisible Then
				HideMessage()
			ElseIf bRequestPassword Then
				HideRequestPassword()
			ElseIf CoolSearchList1.Visible Then
				CoolSearchList1.btnCancel.PerformClick()
			ElseIf globalsettings.SelfServicePassword AndAlso (globalsettings.SelfServicePasswordValue <> "") AndAlso (Not CoolQuest1.Visible) AndAlso (Not CoolVisitorImage1.Visible) AndAlso (Not CoolNDA1.Visible) Then
				RequestPassword(15)
			ElseIf CoolVisitorImage1.Visible Then
				If CoolVisitorImage1.PictureMode = CapturePic.PictureMode.Captured Then
					CoolVisitorImage1.btnReset.PerformClick()
				Else
					If globalsettings.SelfServicePassword AndAlso (globalsettings.SelfServicePasswordValue <> "") AndAlso (Not CoolQuest1.Visible) Then
						RequestPassword(15)
					Else
						AllowedClosedown = True
						Me.Close()
					End If
				End If
			ElseIf CoolScannedImage1.Visible Then
				If globalsettings.SelfServicePassword AndAlso (globalsettings.SelfServicePasswordValue <> "") AndAlso (Not CoolQuest1.Visible) Then
					RequestPassword(15)
				Else
					AllowedClosedown = True
					Me.Close()
				End If
			ElseIf CoolQuest1.Visible Then
				CoolQuest1.NoButton.PerformClick()
			ElseIf CoolNDA1.Visible Then
				CoolNDA1.btnCancel.PerformClick()
			Else
				AllowedClosedown = True
				Me.Close()
			End If
			e.Handled = True
		Else
			' Any other key, when QSTouchUsed is set, puts focus back in the text box with the
			' caret at the end and clears the flag.
			If CoolText1.Visible And QSTouchUsed Then
				CoolText1.txt.Focus()
				CoolText1.txt.Select(CoolText1.txt.Text.Length, 0)
				QSTouchUsed = False
			End If
		End If
	End Sub

	Private Sub CaptureClick()

		Try
			' An empty DeviceId makes WiaScan pick a device first; any failure in selection or
			' scanning is shown as an error message instead of propagating.
			Dim deviceid = CoolScannedImage1.DeviceId
			If deviceid = "" Then
				deviceid = WiaScan.SelectDeviceID
			End If
			Dim pictureAsByteArray As Byte() = WiaScan.ADFScan(deviceid)
			CoolScannedImage1.Picture = pictureAsByteArray
		Catch ex As Exception
			DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
		End Try

	End Sub

	''' <summary>
	''' With bGetNext or bGetPrevious, iField is only a starting point and is replaced by the field
	''' fh finds; -1 means none, and the function returns it without showing anything. On an
	''' exception it logs and returns iField as it stood.
	''' </summary>
	Private Function Display(ByVal iField As Integer, Optional ByVal bGetNext As Boolean = False, Optional ByVal bGetPrevious As Boolean = False) As Integer
		Try
			If bGetNext Then
				' Moving to another field counts as activity and restarts the idle timer.
				iField = fh.GetNextFieldNumber(iField)
				If iField = -1 Then
					Return -1
				End If
				If bRefreshWindow Then
					tmrResetWindow.Stop()
					iRefreshWindow = 0
					tmrResetWindow.Start()
				End If
			End If
			If bGetPrevious Then
				iField = fh.GetPreviousFieldNumber(iField)
				If iField = -1 Then
					Return -1
				End If
				If bRefreshWindow Then
					tmrResetWindow.Stop()
					iRefreshWindow = 0
					tmrResetWindow.Start()
				End If
			End If
			Dim f As Field = fh.Fields(iField)
			SetTexts(f, False)
			StepLabel.Text = fh.GetVisiblePos(iField, " / ")
			Return iField
		Catch ex As Exception
			HandleError(ex.Message, 0, "frmSelfService:Display()", 0, False)
			Return iField
		End Try
	End Function

	Private Sub DisplayNext()
		' The increment is undone when company mode was on, so the search starts from the position
		' DisplayFirst stored before showing the company selector; leaving company mode happens
		' here.
		If Not (fh.IsLastVisible(iCurField)) Then
			iCurField += 1
			If bCompanyModeOn Then
				bCompanyModeOn = False
				iCurField -= 1
			End If
			Dim oInt As Integer = Display(iCurField, True, False)
			iCurField = oInt
			' Finding no next field wraps back to the first one.
			If oInt = -1 Then DisplayFirst()
		Else
			' With a single visible field, the first call on it redisplays the field with Finish
			' set, and the following call clears Finish and runs DoFinish; otherwise DoFinish runs
			' straight away.
			If fh.iVisibleCount = 1 And Finish = False Then
				Finish = True
				If bCompanyModeOn Then
					bCompanyModeOn = False
					iCurField -= 1
				End If
				Dim oInt As Integer = Display(iCurField, True, False)
				iCurField = oInt
			Else
				Finish = False
				DoFinish()
			End If
		End If
	End Sub

	Private Sub DisplayPrevious()
		iCurField -= 1
		Dim oInt As Integer = Display(iCurField, False, True)
		iCurField = oInt
		' With no earlier field, the visitor goes back to the registration path chooser only when
		' more than one button exists, else to the first field.
		If oInt = -1 Then
			If lk.HasPaths Then
				'check if we have > 1 reg path if so show it the rest do it the normal way
				If buttondac.GetButtons.Count > 1 Then
					DisplayRegistrationPaths(0)
				Else
					DisplayFirst()
				End If
			Else
				DisplayFirst()
			End If
		End If
	End Sub

	Private Sub DisplayFirst(Optional ByVal notregpath As Boolean = True)
		Try
			' The loop finds the smallest DisplayOrder among fields in use, falling back to 1 when
			' none is below 16. Example: in-use orders 3 and 5 give 3, so 2 is passed to Display
			' with bGetNext.
			Dim iFieldUse As Integer = 16
			For Each f As Field In fh.Fields
				If f.IsInUse Then
					If iFieldUse > f.DisplayOrder Then
						iFieldUse = f.DisplayOrder
					End If
				End If
			Next
			If iFieldUse >= 16 Then iFieldUse = 1
			If lk.HasPaths Then
				' With paths enabled and at least one button, the path chooser comes first unless
				' notregpath is False; DisplayPrevious requires more than one button instead.
				If (buttondac.GetButtons.Count >= 1) And notregpath = True Then
					DisplayRegistrationPaths(0)
				Else
					If Not bCompanyModeEnabled Then
						bCompanyModeOn = False
						' In company mode the start index is only stored and the company selector
						' is shown; DisplayNext later searches onward from it.
						iCurField = Display(iFieldUse - 1, True)
					Else
						bCompanyModeOn = True
						iCurField = iFieldUse - 1
						DisplayCompanySelector(0)
					End If
				End If
			Else
				If Not bCompanyModeEnabled Then
					bCompanyModeOn = False
					iCurField = Display(iFieldUse - 1, True)
				Else
					bCompanyModeOn = True
					iCurField = iFieldUse - 1
					DisplayCompanySelector(0)
				End If
			End If

		Catch ex As Exception
			' Errors are logged and also shown to the visitor together with the method name.
			Dim strError As String = ex.Message
			HandleError(ex.Message, 0, "DisplayFirst()", 0, False)
			DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "DisplayFirst()") + ":" + Environment.NewLine + strError, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
		End Try
	End Sub


#End Region

End Class
