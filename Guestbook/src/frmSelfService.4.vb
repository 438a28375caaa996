Imports System.DirectoryServices
Imports BarcodeLib

Imports LANBETEC.BackgroundImageService.Contracts
Imports LANBETEC.BackgroundImageService.Proxies
Imports LANBETEC.BackgroundImageService.Library
Imports LANBETEC.Guestbook.Utilities

Partial Public Class frmSelfService
    Inherits Form

    ''' <summary>
    ''' Theme colour for the whole screen. The getter returns the last value assigned. The setter
    ''' pushes that value, and shades derived from it, onto the form, its panels, its dialogs and
    ''' the on-screen keyboard. Every control is dereferenced without a check, so this must only be
    ''' set after the child controls have been created. Assigning the same colour again does not
    ''' short-circuit and reapplies everything.
    ''' </summary>
    Public Property MidColor() As Color
        Get
            ' The getter reads only the backing field and touches no control, so unlike the setter
            ' it can be called at any time, even before the child controls exist. It does not read
            ' colours back from the controls, so a control recoloured directly elsewhere is not
            ' reflected here.
            Return _MidColor
        End Get

        Set(ByVal value As Color)

            ' The field is stored before anything else is touched, so the getter already reports
            ' the new colour if a later assignment throws.
            _MidColor = value

            ' The form and the main panel take the colour unchanged; only the buttons use derived
            ' shades.
            BackColor = value
            ' The assignment on the line above goes through Control.BackColor, which throws
            ' ArgumentException for any colour with alpha below 255 on a control that does not
            ' support a transparent back colour, and a Form does not. So execution only reaches
            ' this line with an opaque value or Color.Empty. Setting pnlMain explicitly makes it
            ' match the form even if the designer gave it its own colour.
            pnlMain.BackColor = value
            ' The bottom bar takes the theme colour as its foreground, not its background.
            hbbBottom.ForeColor = value

            ' The scroll-down button fades from the theme colour at end 1 to transparent at end 2,
            ' and does so in every state. Setting BackColor to Color.Transparent works only on
            ' controls that allow a transparent back colour; otherwise WinForms throws
            ' ArgumentException.
            CoolChoice1.btnScrollDown.BackColor = Color.Transparent
            ' BackColor1 takes value unchanged, with no shifting or clamping, so no arithmetic
            ' here can fail and these ends follow the theme exactly. If value is Color.Empty, the
            ' form and panel above fall back to their default backgrounds, while this end becomes
            ' Color.Empty itself.
            CoolChoice1.btnScrollDown.BackColor1 = value
            ' Every end-2 colour on this button is Color.Transparent whatever the theme is, so a
            ' theme change alters only the five end-1 colours of the scroll-down button.
            CoolChoice1.btnScrollDown.BackColor2 = Color.Transparent
            ' Hover takes the same pair as the resting state, so passing the pointer over this
            ' button gives no colour change from the theme alone.
            CoolChoice1.btnScrollDown.HoverColor1 = value
            CoolChoice1.btnScrollDown.HoverColor2 = Color.Transparent
            ' Selected takes the same pair again, so the selected state of this button is not
            ' shown by its theme colours.
            CoolChoice1.btnScrollDown.SelectedColor1 = value
            CoolChoice1.btnScrollDown.SelectedColor2 = Color.Transparent
            ' Selected-hover repeats the pair once more, so the gradient stays the same when a
            ' selected button is also under the pointer.
            CoolChoice1.btnScrollDown.SelectedHoverColor1 = value
            CoolChoice1.btnScrollDown.SelectedHoverColor2 = Color.Transparent
            ' Click is the last of the five states. Any gradient property of this button that is
            ' not assigned in this block keeps whatever colour it had before the theme was set.
            CoolChoice1.btnScrollDown.ClickColor1 = value
            CoolChoice1.btnScrollDown.ClickColor2 = Color.Transparent

            ' The scroll-up button swaps the two ends, with transparent at end 1 and the theme
            ' colour at end 2. The up and down buttons therefore fade in mirrored directions.
            ' Which physical side is end 1 depends on how the button draws its gradient.
            CoolChoice1.btnScrollUp.BackColor = Color.Transparent
            ' With value (0, 120, 215), end 1 of this button is Color.Transparent and end 2 is (0,
            ' 120, 215), exactly the reverse of the ends given to the scroll-down button above.
            CoolChoice1.btnScrollUp.BackColor1 = Color.Transparent
            CoolChoice1.btnScrollUp.BackColor2 = value
            ' Hover also mirrors the resting pair, so no state on this button turns the fade back
            ' to the scroll-down direction.
            CoolChoice1.btnScrollUp.HoverColor1 = Color.Transparent
            CoolChoice1.btnScrollUp.HoverColor2 = value
            CoolChoice1.btnScrollUp.SelectedColor1 = Color.Transparent
            ' Selected end 2 is the raw theme colour, matching BackColor2 above rather than a
            ' derived shade.
            CoolChoice1.btnScrollUp.SelectedColor2 = value
            CoolChoice1.btnScrollUp.SelectedHoverColor1 = Color.Transparent
            CoolChoice1.btnScrollUp.SelectedHoverColor2 = value
            ' Click ends the same way, transparent first and theme colour second. Changing only
            ' some of these ten lines would make the fade flip direction when the button changes
            ' state.
            CoolChoice1.btnScrollUp.ClickColor1 = Color.Transparent
            CoolChoice1.btnScrollUp.ClickColor2 = value

            ' From here on each button takes the lighter shade as colour 1 and the darker shade as
            ' colour 2 for every state: normal, hover, selected, selected-hover and click. Its
            ' gradient therefore stays the same in every state. IIf returns Object, so these
            ' FromArgb calls depend on implicit conversion to Integer and would not compile under
            ' Option Strict On. IIf also evaluates both branches, which is harmless here because
            ' both are plain arithmetic. The three-argument FromArgb always yields alpha 255, so
            ' any transparency in value is dropped from the shades.
            CoolQuest1.NoButton.BackColor = Color.Transparent
            ' Lighter shade: each channel is raised by 20 and capped at 255, because
            ' Color.FromArgb throws ArgumentException for any component outside 0 to 255. Adding
            ' the Integer literal 20 to a Byte gives an Integer, so 250 + 20 is 270 before the cap
            ' and does not overflow. Example: (10, 120, 250) becomes (30, 140, 255).
            CoolQuest1.NoButton.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Darker shade: each channel is lowered by 20 and floored at 0. Without the floor, any
            ' channel below 20 would go negative and FromArgb would throw. Example: (10, 120, 250)
            ' becomes (0, 100, 230). Pure black gives (20, 20, 20) to (0, 0, 0), and pure white
            ' gives (255, 255, 255) to (235, 235, 235).
            CoolQuest1.NoButton.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' Hover recomputes the lighter shade from value instead of reading BackColor1 back.
            ' Because value is a ByVal structure that cannot change during the setter, all five
            ' lighter ends on this button come out equal.
            CoolQuest1.NoButton.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' value.R - 20 widens to Integer because the literal 20 is an Integer. A channel of 5
            ' therefore gives -15 instead of a Byte overflow, which is what lets the < 0 test
            ' catch it.
            CoolQuest1.NoButton.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' Example for the selected state: value (200, 10, 128) gives the lighter shade (220,
            ' 30, 148), since no channel passes 255.
            CoolQuest1.NoButton.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The same value gives the darker shade (180, 0, 108). 10 - 20 is -10 and is floored
            ' at 0, while the other two channels simply drop by 20.
            CoolQuest1.NoButton.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' Clamping narrows the gap between the two ends. A red channel of 250 gives 255
            ' lighter and 230 darker, a spread of 25 instead of the usual 40.
            CoolQuest1.NoButton.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Clamping also makes nearby themes collide. Red channels of 240 and 250 both give 255
            ' in the lighter shade, and only the darker shade tells them apart.
            CoolQuest1.NoButton.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' Click on NoButton uses the pair once more, so pressing it shows no change driven by
            ' the theme.
            CoolQuest1.NoButton.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Each of these lines calls FromArgb with three channels, so every NoButton end is
            ' fully opaque, although the BackColor behind it was set to Color.Transparent.
            CoolQuest1.NoButton.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The Yes button gets exactly the same colours as the No button, so the theme alone
            ' does not tell them apart.
            CoolQuest1.YesButton.BackColor = Color.Transparent
            ' Example for the Yes button: value (240, 245, 5) gives the lighter shade (255, 255,
            ' 25), because 260 and 265 are capped at 255 and 5 + 20 is 25.
            CoolQuest1.YesButton.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The same value gives the darker shade (220, 225, 0), because 5 - 20 is -15 and is
            ' floored to 0.
            CoolQuest1.YesButton.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolQuest1.YesButton.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolQuest1.YesButton.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolQuest1.YesButton.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolQuest1.YesButton.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolQuest1.YesButton.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolQuest1.YesButton.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' As in the other states, click on YesButton keeps the lighter shade at end 1 and the
            ' darker shade at end 2. Reversing any single pair would flip the gradient for that
            ' state only.
            CoolQuest1.YesButton.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolQuest1.YesButton.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The search list's scroll-down button uses the same fade, theme colour to
            ' transparent, as the choice list's scroll-down button.
            CoolSearchList1.btnScrollDown.BackColor = Color.Transparent
            ' CoolSearchList1 and CoolChoice1 each have their own scroll buttons. Nothing here
            ' shares the assignments between them, so both blocks must be kept in step by hand.
            CoolSearchList1.btnScrollDown.BackColor1 = value
            CoolSearchList1.btnScrollDown.BackColor2 = Color.Transparent
            CoolSearchList1.btnScrollDown.HoverColor1 = value
            CoolSearchList1.btnScrollDown.HoverColor2 = Color.Transparent
            CoolSearchList1.btnScrollDown.SelectedColor1 = value
            CoolSearchList1.btnScrollDown.SelectedColor2 = Color.Transparent
            CoolSearchList1.btnScrollDown.SelectedHoverColor1 = value
            CoolSearchList1.btnScrollDown.SelectedHoverColor2 = Color.Transparent
            ' Click end 1 is value as well. With value (30, 60, 90), all five end-1 colours on
            ' this button are (30, 60, 90).
            CoolSearchList1.btnScrollDown.ClickColor1 = value
            CoolSearchList1.btnScrollDown.ClickColor2 = Color.Transparent


            ' The search list's scroll-up button uses the mirrored fade, matching the choice
            ' list's scroll-up button.
            CoolSearchList1.btnScrollUp.BackColor = Color.Transparent
            ' Only the order of the two ends differs from the scroll-down block just above; the
            ' two colours themselves are the same.
            CoolSearchList1.btnScrollUp.BackColor1 = Color.Transparent
            CoolSearchList1.btnScrollUp.BackColor2 = value
            CoolSearchList1.btnScrollUp.HoverColor1 = Color.Transparent
            CoolSearchList1.btnScrollUp.HoverColor2 = value
            CoolSearchList1.btnScrollUp.SelectedColor1 = Color.Transparent
            CoolSearchList1.btnScrollUp.SelectedColor2 = value
            CoolSearchList1.btnScrollUp.SelectedHoverColor1 = Color.Transparent
            CoolSearchList1.btnScrollUp.SelectedHoverColor2 = value
            CoolSearchList1.btnScrollUp.ClickColor1 = Color.Transparent
            ' This line finishes the scroll buttons of both lists. The buttons that follow use the
            ' derived shades instead of value and Color.Transparent.
            CoolSearchList1.btnScrollUp.ClickColor2 = value

            ' btnOk and btnCancel here, and the capture and reset buttons below, keep their
            ' current BackColor. Only their gradient pairs follow the theme.
            CoolSearchList1.btnOk.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' btnOk's BackColor is not assigned here, so a colour set on it elsewhere survives
            ' every theme change; only its ten gradient properties are replaced.
            CoolSearchList1.btnOk.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnOk.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnOk.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnOk.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Worked example for the selected state: value (128, 128, 128) gives (108, 108, 108)
            ' for this darker end and (148, 148, 148) for the lighter one.
            CoolSearchList1.btnOk.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnOk.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnOk.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnOk.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The clicked state closes btnOk's block. Every pair in it puts the lighter shade
            ' first and the darker second, matching the other action buttons.
            CoolSearchList1.btnOk.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' btnCancel receives the same ten values as btnOk, so within the search list the theme
            ' does not distinguish the two buttons.
            CoolSearchList1.btnCancel.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnCancel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnCancel.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnCancel.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnCancel.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnCancel.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnCancel.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnCancel.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolSearchList1.btnCancel.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolSearchList1.btnCancel.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The visitor-image capture and reset buttons share one lighter and darker pair in
            ' every state.
            CoolVisitorImage1.btnCapture.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The capture button gets the same opaque pair as the others. A dark value such as
            ' (15, 15, 15) gives (35, 35, 35) and (0, 0, 0), because 15 - 20 is floored at 0.
            CoolVisitorImage1.btnCapture.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnCapture.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnCapture.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnCapture.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnCapture.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnCapture.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnCapture.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnCapture.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Each of capture's ten assignments is computed from value alone and does not depend
            ' on any earlier result, so reordering them within the block leaves the colours
            ' unchanged.
            CoolVisitorImage1.btnCapture.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' Reset's pair is identical to capture's, so the two visitor-image buttons differ in
            ' no theme colour.
            CoolVisitorImage1.btnReset.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnReset.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnReset.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnReset.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnReset.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnReset.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnReset.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnReset.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolVisitorImage1.btnReset.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolVisitorImage1.btnReset.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' The scanned-image capture and reset buttons use the same pair as the visitor-image
            ' buttons.
            CoolScannedImage1.btnCapture.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The scanned-image block repeats the visitor-image assignments with only the control
            ' name changed. A change to one block's shades must be copied to the other to keep
            ' them matching.
            CoolScannedImage1.btnCapture.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnCapture.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnCapture.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnCapture.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnCapture.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnCapture.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnCapture.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnCapture.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnCapture.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            CoolScannedImage1.btnReset.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnReset.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnReset.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnReset.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnReset.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnReset.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnReset.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolScannedImage1.btnReset.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolScannedImage1.btnReset.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Both image panels are themed after the search list and before the NDA dialog. This
            ' order has no effect on the colours, because each shade depends only on value.
            CoolScannedImage1.btnReset.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' CoolNDA1's scroll buttons take the derived shades rather than value and
            ' Color.Transparent, so they do not fade out to transparent like the scroll buttons of
            ' the two lists.
            CoolNDA1.btnScrollDown.BackColor = Color.Transparent
            ' The four-argument FromArgb puts alpha first, so 128 makes the NDA scroll buttons
            ' half-transparent versions of the same lighter and darker shades.
            CoolNDA1.btnScrollDown.BackColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Example for the darker NDA end: value (10, 120, 250) gives ARGB (128, 0, 100, 230),
            ' the same RGB as the opaque darker shade with alpha 128 added.
            CoolNDA1.btnScrollDown.BackColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' For the same value, the lighter hover end is ARGB (128, 30, 140, 255), which is also
            ' the end-1 colour in every other state.
            CoolNDA1.btnScrollDown.HoverColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollDown.HoverColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollDown.SelectedColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollDown.SelectedColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollDown.SelectedHoverColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollDown.SelectedHoverColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollDown.ClickColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The alpha of 128 is a fixed literal that does not depend on value, so the theme's
            ' own alpha never reaches these buttons.
            CoolNDA1.btnScrollDown.ClickColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' The NDA scroll-up button uses the same ends as scroll-down, lighter at end 1 and
            ' darker at end 2. These buttons are not mirrored like the list scroll buttons.
            CoolNDA1.btnScrollUp.BackColor = Color.Transparent
            CoolNDA1.btnScrollUp.BackColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The scroll-up block copies the scroll-down block with only the button name changed,
            ' so its darker end also carries alpha 128.
            CoolNDA1.btnScrollUp.BackColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollUp.HoverColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollUp.HoverColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollUp.SelectedColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollUp.SelectedColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollUp.SelectedHoverColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnScrollUp.SelectedHoverColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnScrollUp.ClickColor1 = Color.FromArgb(128, IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' Scroll-up click closes the half-transparent group. The next block goes back to
            ' three-argument FromArgb and therefore to full opacity.
            CoolNDA1.btnScrollUp.ClickColor2 = Color.FromArgb(128, IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            ' The NDA OK and Cancel buttons use fully opaque shades, unlike the half-transparent
            ' NDA scroll buttons above.
            CoolNDA1.btnOK.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' The NDA dialog's OK button gets the same opaque shades as the search list's OK
            ' button, so the confirm buttons of the two dialogs match.
            CoolNDA1.btnOK.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnOK.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnOK.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnOK.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnOK.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnOK.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnOK.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnOK.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnOK.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' NDA Cancel receives exactly the ten values given to NDA OK, just as the search
            ' list's two buttons match each other.
            CoolNDA1.btnCancel.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnCancel.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnCancel.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnCancel.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnCancel.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnCancel.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnCancel.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            CoolNDA1.btnCancel.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            CoolNDA1.btnCancel.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' After the NDA block every dialog child has been themed. The remaining assignments go
            ' to controls placed directly on the form and to the keyboard keys.
            CoolNDA1.btnCancel.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' NextButton sits directly on the form. It gets a transparent BackColor and the same
            ' opaque lighter and darker pair as the dialog buttons.
            NextButton.BackColor = Color.Transparent
            ' Example: with value (100, 200, 50), end 1 is (120, 220, 70) and end 2 is (80, 180,
            ' 30) in every state, because no channel reaches a limit.
            NextButton.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            NextButton.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            NextButton.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            NextButton.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            NextButton.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            NextButton.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            NextButton.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            NextButton.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            NextButton.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            NextButton.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' btnEvacuate is themed like NextButton, so under the theme alone it looks the same as
            ' the other action buttons.
            btnEvacuate.BackColor = Color.Transparent
            btnEvacuate.BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            btnEvacuate.BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            btnEvacuate.HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            btnEvacuate.HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            btnEvacuate.SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            btnEvacuate.SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            btnEvacuate.SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            btnEvacuate.SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
            btnEvacuate.ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
            ' btnEvacuate is the last control named here. Everything after it is reached only
            ' through KeyBoard1's child collection.
            btnEvacuate.ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))

            ' Keys are found by scanning the keyboard's controls rather than by name. Keys added
            ' later pick up the theme without a change here, provided they meet the type check
            ' below.
            For Each ctrl As Control In KeyBoard1.Controls
                ' This is an exact type match, so a control of a type derived from
                ' HoverGradientButton is skipped, as is every other kind of control. Only direct
                ' children of KeyBoard1 are visited, so keys inside a nested container keep their
                ' old colours.
                If ctrl.GetType Is GetType(HoverGradientButton) Then
                    ' DirectCast cannot raise InvalidCastException here, because the If above has
                    ' just matched the control's exact runtime type.
                    DirectCast(ctrl, HoverGradientButton).BackColor = Color.Transparent
                    ' The keys get the same opaque lighter and darker pair as the screen buttons.
                    ' No alpha is applied to them.
                    DirectCast(ctrl, HoverGradientButton).BackColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
                    ' The keys are assigned Selected before Hover, a different order from the
                    ' buttons above, but each property receives the same value as it does in those
                    ' blocks.
                    DirectCast(ctrl, HoverGradientButton).BackColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
                    DirectCast(ctrl, HoverGradientButton).SelectedColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
                    DirectCast(ctrl, HoverGradientButton).SelectedColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
                    DirectCast(ctrl, HoverGradientButton).SelectedHoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
                    ' Selected-hover keeps the lighter shade at end 1, as every other state on the
                    ' keys does, so a selected key under the pointer looks the same as an idle
                    ' one.
                    DirectCast(ctrl, HoverGradientButton).SelectedHoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
                    DirectCast(ctrl, HoverGradientButton).HoverColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
                    ' Example: with value (60, 60, 60), every key's hover pair runs from (80, 80,
                    ' 80) to (40, 40, 40), matching NextButton and the dialog buttons.
                    DirectCast(ctrl, HoverGradientButton).HoverColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
                    DirectCast(ctrl, HoverGradientButton).ClickColor1 = Color.FromArgb(IIf(value.R + 20 > 255, 255, value.R + 20), IIf(value.G + 20 > 255, 255, value.G + 20), IIf(value.B + 20 > 255, 255, value.B + 20))
                    ' The loop is the last step of the setter. If any assignment here throws,
                    ' every named button above already carries the new theme, while the remaining
                    ' keys keep the old one.
                    DirectCast(ctrl, HoverGradientButton).ClickColor2 = Color.FromArgb(IIf(value.R - 20 < 0, 0, value.R - 20), IIf(value.G - 20 < 0, 0, value.G - 20), IIf(value.B - 20 < 0, 0, value.B - 20))
                End If
            Next
        End Set
    End Property
End Class
