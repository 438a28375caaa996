Option Strict On
Option Explicit On

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#Region "Variables"
#End Region

#Region "Controls"
#End Region
#End Region 'Declarations
#Region "Control Functions/Handlers"
#Region "Events"

#Region "Keyboard Click Events"

    Private Sub KeyBoard1_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeyBoard1.Clicked

        If bRefreshWindow = True Then
            '^ If the selfservice screen refreshes, and a user is in the middle of typing something,
            ' then we need to reset the timer so we'll give them some more time to finish up
            tmrResetWindow.Stop()
            iRefreshWindow = 0
            tmrResetWindow.Start()
        End If
        ' Select Case True runs only the first branch whose panel is visible, so if two panels are
        ' open at once the earlier one in this list gets the key.
        Select Case True
            Case CoolChoice1.Visible = True
                ' The cast assumes every key raising Clicked is a HoverGradientButton. It sits
                ' outside the Try, so any other sender throws here.
                Select Case UCase(CType(sender, HoverGradientButton).Name)
                    ' Space adds nothing in the choice list, but the current term is still re-sent
                    ' below.
                    Case "SPACEBUTTON"

                    Case "DELETEBUTTON"
                        ' Delete clears the whole search term rather than one letter. The rollback
                        ' below checks the length, so an empty term is left alone.
                        If searchString.Length <> 0 Then  'If the search term has something
                            searchString = ""
                        End If

                    Case Else
                        If IsSearching = True Then
                            searchString = searchString & UCase(CType(sender, HoverGradientButton).Text)
                            ' Each key press zeroes the idle count, so the search is only cleared
                            ' after the timer ticks 26 times with no key.
                            cnt = 0
                        Else
                            searchString = UCase(CType(sender, HoverGradientButton).Text)
                            IsSearching = True
                            ' The first letter starts a new search and the idle timer. Later
                            ' letters append while IsSearching stays True.
                            tmrSearchList.Start()
                        End If
                End Select
                Try
                    CoolChoice1.lvChoice.Focus()
                    CoolChoice1.lvChoice.Select()
                    ' The whole accumulated search string is sent each time, not just the new
                    ' letter, so the list view's type-ahead can match the full prefix. SendKeys
                    ' treats + ^ % ~ and braces as special, so button text with those characters
                    ' would not arrive as typed.
                    SendKeys.SendWait(searchString)
                    ' SelectedItems.Item(0) throws when the typed text selected nothing, and that
                    ' exception is what sends control to the rollback below.
                    CoolChoice1.lvChoice.SelectedItems.Item(0).EnsureVisible()
                Catch
                    'Nothing matched, then rollback this letter...it does not exist
                    If searchString.Length > 0 Then
                        ' Only the last letter is dropped, so a search for "SMX" with no match
                        ' falls back to "SM" and the earlier letters stay.
                        searchString = searchString.Remove(searchString.Length - 1, 1)
                    End If

                End Try


            Case CoolSearchList1.Visible = True
                Select Case UCase(CType(sender, HoverGradientButton).Name)

                    Case "SPACEBUTTON"
                        ' Unlike the choice list, space is part of a search term here.
                        searchString = searchString & " "

                    Case "DELETEBUTTON"
                        If searchString.Length <> 0 Then  'If the search term has something
                            searchString = ""
                        End If

                    Case Else
                        If IsSearching = True Then
                            searchString = searchString & UCase(CType(sender, HoverGradientButton).Text)
                            cnt = 0
                        Else
                            searchString = UCase(CType(sender, HoverGradientButton).Text)
                            IsSearching = True
                            tmrSearchList.Start()
                        End If
                End Select
                Try
                    CoolSearchList1.lvSearch.Focus()
                    CoolSearchList1.lvSearch.Select()
                    SendKeys.SendWait(searchString)
                    CoolSearchList1.lvSearch.SelectedItems.Item(0).EnsureVisible()
                Catch
                    'Nothing matched, then rollback the search string to the last character
                    If searchString.Length > 0 Then
                        searchString = searchString.Remove(searchString.Length - 1, 1)
                    End If
                End Try


            Case CoolText1.Visible = True


                'Removes highlighted or marked text from the text box.  
                '  This is standard, except in a Keyboard case like this, when you click on a button while text is highlighted, it deselects. 
                '  This is a problem when clicking on the caps lock key, it deselects, so it only uppercases, or lowercases the first letter.
                CoolText1.txt.Text = CoolText1.txt.Text.Remove(CoolText1.txt.SelectionStart, CoolText1.txt.SelectionLength)

                Select Case UCase(CType(sender, HoverGradientButton).Name)
                    Case "DELETEBUTTON"
                        CoolText1.txt.Focus()
                        QSTouchUsed = True
                        ' Keys are sent to the focused text box, so they land at the caret. The
                        ' date, note and password panels below always append to the end instead.
                        SendKeys.Send("{BS}")

                    Case "SPACEBUTTON"
                        CoolText1.txt.Focus()
                        QSTouchUsed = True
                        SendKeys.Send(" ")

                        'User clicked a letter button
                    Case Else
                        CoolText1.txt.Focus()
                        QSTouchUsed = True

                        ' The first letter, and any letter after a space or hyphen, keeps the
                        ' button's case. All other letters are lowercased, so "MARY-ANN" typed on
                        ' the keys becomes "Mary-Ann".
                        If CoolText1.txt.Text.Length = 0 Then
                            SendKeys.Send(CType(sender, HoverGradientButton).Text)
                        Else
                            If CoolText1.txt.Text(CoolText1.txt.Text.Length - 1) = " " Or CoolText1.txt.Text(CoolText1.txt.Text.Length - 1) = "-" Then
                                SendKeys.Send(CType(sender, HoverGradientButton).Text)
                            Else
                                SendKeys.Send(CType(sender, HoverGradientButton).Text.ToLower)
                            End If
                        End If
                End Select


                'Handles CoolDate1 textbox input,
            Case CoolDate1.Visible = True

                'Removes highlighted or marked text from the text box.  
                '  This is standard, except in a Keyboard case like this, when you click on a button while text is highlighted, it deselects. 
                '  This is a problem when clicking on the caps lock key, it deselects, so it only uppercases, or lowercases the first letter.
                CoolDate1.txt.Text = CoolDate1.txt.Text.Remove(CoolDate1.txt.SelectionStart, CoolDate1.txt.SelectionLength)

                Select Case UCase(CType(sender, HoverGradientButton).Name)
                    Case "DELETEBUTTON"
                        ' With highlighted text, the selection is removed above before this also
                        ' removes one more character.
                        If CoolDate1.txt.Text.Length > 0 Then
                            CoolDate1.txt.Text = CoolDate1.txt.Text.Remove(CoolDate1.txt.Text.Length - 1, 1)
                        End If

                    Case "SPACEBUTTON"
                        CoolDate1.txt.Text = CoolDate1.txt.Text & " "

                        'User clicked a letter button
                    Case Else
                        If CoolDate1.txt.Text.Length = 0 Then
                            CoolDate1.txt.Text = CoolDate1.txt.Text & CType(sender, HoverGradientButton).Text
                        Else
                            ' Here only a space starts a capital, not a hyphen as in the text
                            ' panel.
                            If CoolDate1.txt.Text(CoolDate1.txt.Text.Length - 1) = " " Then
                                CoolDate1.txt.Text = CoolDate1.txt.Text & CType(sender, HoverGradientButton).Text
                            Else
                                CoolDate1.txt.Text = CoolDate1.txt.Text & LCase(CType(sender, HoverGradientButton).Text)
                            End If
                        End If
                End Select


                'Handles Note input with the alphanumeric keyboard
            Case CoolNote1.Visible = True

                'Removes highlighted or marked text from the text box.  
                '  This is standard, except in a Keyboard case like this, when you click on a button while text is highlighted, it deselects. 
                '  This is a problem when clicking on the caps lock key, it deselects, so it only uppercases, or lowercases the first letter.
                CoolNote1.txt.Text = CoolNote1.txt.Text.Remove(CoolNote1.txt.SelectionStart, CoolNote1.txt.SelectionLength)

                Select Case UCase(CType(sender, HoverGradientButton).Name)
                    Case "DELETEBUTTON"
                        If CoolNote1.txt.Text.Length > 0 Then
                            CoolNote1.txt.Text = CoolNote1.txt.Text.Remove(CoolNote1.txt.Text.Length - 1, 1)
                        End If

                    Case "SPACEBUTTON"
                        CoolNote1.txt.Text = CoolNote1.txt.Text & " "

                    Case Else
                        If CoolNote1.txt.Text.Length = 0 Then
                            CoolNote1.txt.Text = CoolNote1.txt.Text & CType(sender, HoverGradientButton).Text
                        Else
                            If CoolNote1.txt.Text(CoolNote1.txt.Text.Length - 1) = " " Then
                                CoolNote1.txt.Text = CoolNote1.txt.Text & CType(sender, HoverGradientButton).Text
                            Else
                                CoolNote1.txt.Text = CoolNote1.txt.Text & LCase(CType(sender, HoverGradientButton).Text)
                            End If
                        End If
                End Select

                'Handles Pass input with the alphanumeric keyboard
            Case CoolPass1.Visible = True

                'Removes highlighted or marked text from the text box.  
                '  This is standard, except in a Keyboard case like this, when you click on a button while text is highlighted, it deselects. 
                '  This is a problem when clicking on the caps lock key, it deselects, so it only uppercases, or lowercases the first letter.
                CoolPass1.txt.Text = CoolPass1.txt.Text.Remove(CoolPass1.txt.SelectionStart, CoolPass1.txt.SelectionLength)

                Select Case UCase(CType(sender, HoverGradientButton).Name)
                    Case "DELETEBUTTON"
                        If CoolPass1.txt.Text.Length > 0 Then
                            CoolPass1.txt.Text = CoolPass1.txt.Text.Remove(CoolPass1.txt.Text.Length - 1, 1)
                        End If

                    Case "SPACEBUTTON"
                        CoolPass1.txt.Text = CoolPass1.txt.Text & " "

                    Case Else
                        If CoolPass1.txt.Text.Length = 0 Then
                            CoolPass1.txt.Text = CoolPass1.txt.Text & CType(sender, HoverGradientButton).Text
                        Else
                            ' Password letters follow the same rule, so only the first letter and
                            ' letters after a space keep the button's case.
                            If CoolPass1.txt.Text(CoolPass1.txt.Text.Length - 1) = " " Then
                                CoolPass1.txt.Text = CoolPass1.txt.Text & CType(sender, HoverGradientButton).Text
                            Else
                                CoolPass1.txt.Text = CoolPass1.txt.Text & LCase(CType(sender, HoverGradientButton).Text)
                            End If
                        End If
                End Select

        End Select
    End Sub
#End Region
#Region "Timers"
    Private Sub tmrMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSelfMessage.Tick
        Try

            iMessageTimeCount += 1
            ' With a display time of 5, the label shows 4, 3, 2 and 1, and the fifth tick hides
            ' the message.
            If iMessageTimeCount >= iMessageDisplayTime Then
                Me.HideMessage()
            Else
                CoolMessage1.lblMessage.Text = modLanguages.PMSG(fh.Languages(CType(fh.LanguageIndexAt(CurrentLanguage), Integer)).DisplayMessage, CStr(iMessageDisplayTime - iMessageTimeCount))
            End If
        Catch exError As Exception
            ' A failed language lookup is logged rather than raised, so the timer keeps ticking.
            HandleError(exError.Message, 0, "Message.Tick()", 0, False)
        End Try
    End Sub

    Private Sub tmrPassWord_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPassWord.Tick
        iPasswordTimeCount += 1
        If iPasswordTimeCount >= iPasswordDisplayTime Then
            Me.HideRequestPassword()
        End If
    End Sub

    Private Sub tmrBarcode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSelfBarcode.Tick
        ' The timing on the reader is done, so process what ever it is that was scanned.
        tmrSelfBarcode.Enabled = False
        HandleBarcodeInput(barcodeSelfService.sRecordedBarcode)

    End Sub

    Private Sub tmrSearchList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSearchList.Tick
        ' The count only rises while a search is active. It passes 25 on the 26th idle tick, which
        ' resets the search and stops the timer.
        If IsSearching = True Then cnt += 1
        If cnt > 25 Then
            cnt = 0
            IsSearching = False
            searchString = ""
            tmrSearchList.Stop()
        End If
    End Sub

    Private Sub tmrExcludelist_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExcludelist.Tick
        ' Each tick passes the configured exclusion minutes to the exclude list.
        ExcludeAlertList.RemoveByTimer(alertActions.AlertExcludeMinutes)
    End Sub
#End Region
#End Region
#End Region
End Class
