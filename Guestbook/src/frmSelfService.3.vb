' Holds one dark theme color and spreads it across the self-service form when it is assigned.
' Setting the color first stores it in a backing field. It then paints the top panel and the
' bottom bar, and colors the help panels of each Cool page with two shades derived from it. Next
' it sets the button borders on those pages, the on-screen keyboard, the next button and the
' evacuate button. Nothing here runs on its own, so the controls only change when this property is
' assigned.
Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The setter pushes the color to every listed control on each assignment, even when the new
    ''' value equals the old one, so assigning it twice simply repaints the same colors.
    ''' </summary>
    Public Property DarkColor() As Color
        Get
            ' Returns only the stored field and does not read back any control, so a control
            ' recolored elsewhere after the last assignment is not reflected here.
            Return _DarkColor
        End Get
        Set(ByVal value As Color)
            ' The field is updated before any control is touched, so if a later assignment throws,
            ' the getter already reports the new color while some controls still show the old one.
            _DarkColor = value

            ' These two surfaces take the exact color with no shading, unlike the help panels
            ' below.
            pnlTop.BackColor = value
            hbbBottom.BackColor = value

            ' All three border states get the same color, so these scroll buttons keep a steady
            ' border through hover and selection.
            CoolChoice1.btnScrollDown.BorderHoverColor = value
            CoolChoice1.btnScrollDown.BorderNormalColor = value
            CoolChoice1.btnScrollDown.BorderSelectedColor = value
            CoolChoice1.btnScrollUp.BorderHoverColor = value
            CoolChoice1.btnScrollUp.BorderNormalColor = value
            CoolChoice1.btnScrollUp.BorderSelectedColor = value

            ' Lighter shade: each channel gets 20 added and is capped at 255. Byte plus an Integer
            ' literal widens to Integer, so 250 + 20 gives 270 before the cap rather than
            ' overflowing. For example, (250, 100, 0) becomes (255, 120, 20). The three-argument
            ' Color.FromArgb makes the result fully opaque whatever alpha the value had.
            CoolChoice1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                 IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                 IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Darker shade: each channel has 20 subtracted and is floored at 0. For (250, 100, 0)
            ' the result is (230, 80, 0), so BackColor and BackColor2 sit 40 apart per channel
            ' unless a cap or floor cuts the gap. For pure black or white both shades collapse
            ' toward one end.
            CoolChoice1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                  IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                  IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The same plus and minus 20 pair repeats for every help panel below, so changing the
            ' offset in one place without the others leaves the pages shaded differently.
            CoolText1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                 IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                 IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolText1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                      IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                      IIf(value.B - 20 < 0, 0, value.B - 20))


            CoolDate1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolDate1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                      IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                      IIf(value.B - 20 < 0, 0, value.B - 20))


            CoolNote1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNote1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                      IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                      IIf(value.B - 20 < 0, 0, value.B - 20))

            CoolQuest1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolQuest1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                      IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                      IIf(value.B - 20 < 0, 0, value.B - 20))


            CoolPass1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                               IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                               IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolPass1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                    IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                    IIf(value.B - 20 < 0, 0, value.B - 20))

            CoolMessage1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                               IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                               IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolMessage1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                    IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                    IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The search list shades its search panel rather than a help panel, using the same
            ' plus and minus 20 formula.
            CoolSearchList1.cPnlSearch.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                               IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                               IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.cPnlSearch.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                    IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                    IIf(value.B - 20 < 0, 0, value.B - 20))


            CoolVisitorImage1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                         IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                         IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                            IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                            IIf(value.B - 20 < 0, 0, value.B - 20))

            CoolScannedImage1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                                         IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                                         IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                                            IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                            IIf(value.B - 20 < 0, 0, value.B - 20))

            CoolNDA1.HelpTextPanel.BackColor = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), _
                                                           IIf(value.G + 20 > 255, 255, value.G + 20), _
                                                           IIf(value.B + 20 > 255, 255, value.B + 20))

            CoolNDA1.HelpTextPanel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), _
                                                               IIf(value.G - 20 < 0, 0, value.G - 20), _
                                                                IIf(value.B - 20 < 0, 0, value.B - 20))

            ' Only the direct children of KeyBoard1 are visited, so buttons nested inside another
            ' container on the keyboard are not recolored.
            For Each ctl As Control In KeyBoard1.Controls
                ' This compares exact runtime types, so a control derived from HoverGradientButton
                ' fails the test and keeps its borders, whereas TypeOf would include it.
                If ctl.GetType Is GetType(HoverGradientButton) Then
                    ' The cast cannot fail here because the type check above has just confirmed
                    ' the exact type.
                    CType(ctl, HoverGradientButton).BorderNormalColor = value
                    CType(ctl, HoverGradientButton).BorderHoverColor = value
                    CType(ctl, HoverGradientButton).BorderSelectedColor = value
                End If
            Next
            ' The keyboard's line label takes the plain color so it matches the key borders.
            KeyBoard1.lblLine.BackColor = value


            ' The search list's scroll, OK and cancel buttons get the color in all three border
            ' states, matching the scroll buttons on the choice page.
            CoolSearchList1.btnScrollDown.BorderHoverColor = value
            CoolSearchList1.btnScrollDown.BorderNormalColor = value
            CoolSearchList1.btnScrollDown.BorderSelectedColor = value
            CoolSearchList1.btnScrollUp.BorderHoverColor = value
            CoolSearchList1.btnScrollUp.BorderNormalColor = value
            CoolSearchList1.btnScrollUp.BorderSelectedColor = value
            CoolSearchList1.btnOk.BorderHoverColor = value
            CoolSearchList1.btnOk.BorderNormalColor = value
            CoolSearchList1.btnOk.BorderSelectedColor = value
            CoolSearchList1.btnCancel.BorderHoverColor = value
            CoolSearchList1.btnCancel.BorderNormalColor = value
            CoolSearchList1.btnCancel.BorderSelectedColor = value


            ' The capture and reset buttons on the visitor image page get the same uniform
            ' borders.
            CoolVisitorImage1.btnCapture.BorderHoverColor = value
            CoolVisitorImage1.btnCapture.BorderNormalColor = value
            CoolVisitorImage1.btnCapture.BorderSelectedColor = value
            CoolVisitorImage1.btnReset.BorderHoverColor = value
            CoolVisitorImage1.btnReset.BorderNormalColor = value
            CoolVisitorImage1.btnReset.BorderSelectedColor = value

            ' The question page's No and Yes buttons get identical borders, so neither looks
            ' highlighted by its border color.
            CoolQuest1.NoButton.BorderNormalColor = value
            CoolQuest1.NoButton.BorderHoverColor = value
            CoolQuest1.NoButton.BorderSelectedColor = value
            CoolQuest1.YesButton.BorderNormalColor = value
            CoolQuest1.YesButton.BorderHoverColor = value
            CoolQuest1.YesButton.BorderSelectedColor = value

            ' The scanned image page's capture and reset buttons repeat the visitor image page's
            ' treatment.
            CoolScannedImage1.btnCapture.BorderHoverColor = value
            CoolScannedImage1.btnCapture.BorderNormalColor = value
            CoolScannedImage1.btnCapture.BorderSelectedColor = value
            CoolScannedImage1.btnReset.BorderHoverColor = value
            CoolScannedImage1.btnReset.BorderNormalColor = value
            CoolScannedImage1.btnReset.BorderSelectedColor = value

            ' The NDA page has four bordered buttons recolored here: scroll down, scroll up, OK
            ' and cancel.
            CoolNDA1.btnScrollDown.BorderHoverColor = value
            CoolNDA1.btnScrollDown.BorderNormalColor = value
            CoolNDA1.btnScrollDown.BorderSelectedColor = value
            CoolNDA1.btnScrollUp.BorderHoverColor = value
            CoolNDA1.btnScrollUp.BorderNormalColor = value
            CoolNDA1.btnScrollUp.BorderSelectedColor = value
            CoolNDA1.btnOK.BorderHoverColor = value
            CoolNDA1.btnOK.BorderNormalColor = value
            CoolNDA1.btnOK.BorderSelectedColor = value
            CoolNDA1.btnCancel.BorderHoverColor = value
            CoolNDA1.btnCancel.BorderNormalColor = value
            CoolNDA1.btnCancel.BorderSelectedColor = value

            ' The next button sits on the form itself rather than on a page, and gets the same
            ' three-state border.
            NextButton.BorderHoverColor = value
            NextButton.BorderNormalColor = value
            NextButton.BorderSelectedColor = value

            ' The evacuate button is recolored last; like every other border here, all three
            ' states match the color.
            btnEvacuate.BorderHoverColor = value
            btnEvacuate.BorderNormalColor = value
            btnEvacuate.BorderSelectedColor = value

        End Set
    End Property

End Class
