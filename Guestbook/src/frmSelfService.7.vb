' Builds the kiosk's self-service start screens inside pnlMain: a grid of registration-path
' buttons, and a company chooser shown either as a button grid or as a list in CoolChoice1. Both
' grid builders size the grid from the item count and centre a rounded gradient panel between
' pnlTop and the hbbBottom band. When the panel does not fit, they call themselves again with a
' smaller cell offset, counted in the shared numberOfSizeChanges field, until it fits or reaches
' its minimum height. Each panel is built once and found again by name, so later calls only reshow
' it or, for paths, refresh the button captions in the current language. DisplayKeyboard then
' decides which on-screen keyboard is shown or stopped for the controls now visible.
Imports System.Math
Imports Guestbook.DataAccess
Imports Guestbook.Localization
Imports Guestbook.Types

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

#Region "Variables"
    'Count resizing attempts in order to prevent endless loop


#End Region

#Region "Methods"
#Region "Display Part"
    ''' <summary>
    ''' sizematters is a pixel offset added to every cell dimension: callers pass 0, and the method
    ''' passes negative values to itself to shrink the grid. Before showing any path it selects the
    ''' location's first company, so a company is always set when a path is picked.
    ''' </summary>
    Private Sub DisplayRegistrationPaths(Optional ByVal sizematters As Integer = 0)
        'Hide labels
        StepLabel.Hide()
        'Hide all boxes
        CoolChoice1.Hide()
        CoolText1.Hide()
        CoolNote1.Hide()
        CoolQuest1.Hide()
        CoolDate1.Hide()
        CoolMessage1.Hide()
        CoolPass1.Hide()
        CoolScannedImage1.Hide()
        CoolVisitorImage1.Hide()
        CoolNDA1.Hide()

        ' Registration path button selector
        Dim tempControl As Control
        Dim tempButton As Types.Button
        Dim rows As Int16
        Dim columns As Int16
        Dim buttons As Integer
        Dim rest As Integer
        Dim i As Integer
        Dim panelHeight As Integer
        Dim panelWidth As Integer
        Dim panelTop As Integer
        Dim panelLeft As Integer
        Dim temppanel As CustomPanel
        Dim counter As Int16
        Dim newButton As HoverGradientButton

        ' Needs the configured location to have at least one company. Its ID goes through
        ' Tools.StripIllegals(…, 50) into sSelectedCompany before SetSelectedCompany(True) is
        ' called.
        Dim firstCompany As Company = LocationDAC.Location(My.Settings.Location).Companies(0)
        sSelectedCompany = Tools.StripIllegals(firstCompany.ID, 50)
        SetSelectedCompany(True)

        ' The panel is created only once. When it already exists only the captions are refreshed,
        ' so a language change shows without rebuilding the layout. Buttons are matched to their
        ' data by Name, which the build branch sets to the button Id.
        If pnlMain.Controls.ContainsKey("PathPanel") Then
            pnlMain.Controls.Item("PathPanel").Visible = True
            For Each tempControl In pnlMain.Controls.Item("PathPanel").Controls
                If TypeOf tempControl Is HoverGradientButton Then
                    Dim hgbButton As HoverGradientButton = DirectCast(tempControl, HoverGradientButton)
                    For Each tempButton In ButtonDAC.GetButtons
                        If hgbButton.Name = tempButton.Id Then
                            tempButton.ButtonText = ButtonDAC.GetButtonText(tempButton.Id)
                            ' The caption is the ButtonText entry whose LanguageId equals
                            ' _currentLanguageId. With no match, an empty string is passed to
                            ' PMSG.
                            hgbButton.Text = PMSG(If(tempButton.ButtonText.Where(Function(p) p.LanguageId = _currentLanguageId).Select(Function(p) p.Text).FirstOrDefault(), ""), "")

                        End If
                    Next
                End If
            Next
        Else
            Dim registrationPaths As IList(Of Types.Button) = ButtonDAC.GetButtons()
            counter = 0
            buttons = CType(registrationPaths.Count, Int16)
            ' Grid shape: columns is the rounded-up square root of the count, capped at 7, but up
            ' to 4 buttons sit in a single row. For 5 buttons: columns = Ceiling(2.24) = 3, rows =
            ' Ceiling(5/3) = 2.
            columns = CType(Ceiling(Sqrt(buttons)), Int16)
            If columns > 7 Then columns = 7
            If buttons <= 4 Then columns = buttons
            rows = CType(Ceiling(buttons / columns), Int16)
            ' Each cell counts 186 px high and 262 px wide plus sizematters, with 80 px of margin,
            ' and the panel is never smaller than 835 x 360. For 5 buttons at sizematters 0:
            ' height 2*186+80 = 452, width 3*262+80 = 866.
            panelHeight = rows * (186 + sizematters) + 80
            panelWidth = columns * (262 + sizematters) + 80
            If panelHeight < 360 Then panelHeight = 360
            If panelWidth < 835 Then panelWidth = 835

            ' With the on-screen keyboard in use, the panel is pinned 10 px under pnlTop, and
            ' SetBottomPos runs only on the first, unshrunk call. Otherwise the panel is centred
            ' vertically in the space between pnlTop and hbbBottom. In both cases it is centred
            ' horizontally in pnlMain.
            If globalsettings.TouchScreen And My.Settings.KeyboardOSK Then
                If sizematters = 0 Then
                    SetBottomPos()
                End If
                panelTop = pnlTop.Height + 10
                panelLeft = CInt((pnlMain.Width / 2) - (panelWidth / 2))
            Else
                panelTop = CType(pnlTop.Height + ((hbbBottom.Top - pnlTop.Height) / 2) - (panelHeight / 2), Integer)
                panelLeft = CInt((pnlMain.Width / 2) - (panelWidth / 2))
            End If

            'Check if top < pnlTop.Height
            If panelTop < pnlTop.Height AndAlso panelHeight > 360 Then
                ' Too tall to fit: rebuild with cells 5 px smaller per attempt made so far (-5,
                ' then -10, -15). The panelHeight > 360 test ends the recursion once the height
                ' has dropped to its clamped minimum. numberOfSizeChanges is only ever incremented
                ' in these methods.
                numberOfSizeChanges += 1
                DisplayRegistrationPaths(-5 * numberOfSizeChanges)
                Exit Sub
            End If

            'Check if the panel is covered by the bottom band
            If panelHeight + panelTop > hbbBottom.Top AndAlso panelHeight > 360 Then
                ' Same retry when the panel would run below hbbBottom.Top, shrinking 3 px per
                ' attempt. Exit Sub ends this call, so only the innermost call builds the panel.
                numberOfSizeChanges += 1
                DisplayRegistrationPaths(-3 * numberOfSizeChanges)
                Exit Sub
            End If

            temppanel = New CustomPanel
            temppanel.Anchor = (AnchorStyles.Bottom Or AnchorStyles.Left)
            ' The gradient runs from DarkColor lightened by 20 per channel, clamped at 255, to
            ' DarkColor darkened by 20, clamped at 0. A channel of 245 gives 255 and 225; a
            ' channel of 10 gives 30 and 0.
            temppanel.BackColor = Color.FromArgb(CType(IIf(((DarkColor.R + 20) > 255), 255, DarkColor.R + 20), Integer), CType(IIf(((DarkColor.G + 20) > 255), 255, DarkColor.G + 20), Integer), CType(IIf(((DarkColor.B + 20) > 255), 255, DarkColor.B + 20), Integer))
            temppanel.BackColor2 = Color.FromArgb(CType(IIf(((DarkColor.R - 20) < 0), 0, DarkColor.R - 20), Integer), CType(IIf(((DarkColor.G - 20) < 0), 0, DarkColor.G - 20), Integer), CType(IIf(((DarkColor.B - 20) < 0), 0, DarkColor.B - 20), Integer))
            temppanel.BorderColor = LightColor
            temppanel.BorderWidth = 2
            temppanel.BorderStyle = BorderStyle.FixedSingle
            temppanel.Curvature = 25
            temppanel.DialogResult = DialogResult.None
            temppanel.ForeColor = TextColor
            temppanel.GradientMode = LocalLinearGradientMode.Vertical
            temppanel.Location = New Point(panelLeft, panelTop)
            ' "PathPanel" is the key that later calls and DisplayKeyboard look up with
            ' ContainsKey.
            temppanel.Name = "PathPanel"
            temppanel.Size = New Size(panelWidth, panelHeight)
            temppanel.TabIndex = 0

            pnlMain.Controls.Add(temppanel)
            Dim tlabel As System.Windows.Forms.Label
            tlabel = New System.Windows.Forms.Label
            tlabel.Name = "TextLabel"
            tlabel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PathText
            ' The caption starts 10 px inside the left edge of the button grid, computed with the
            ' same 252 px pitch as the buttons.
            tlabel.Location = New Point(CInt(temppanel.Width / 2 - (((252 + sizematters) * columns) / 2) + 10), 15)
            tlabel.TextAlign = ContentAlignment.TopCenter
            tlabel.Font = New Font("Arial", 14, FontStyle.Regular)
            tlabel.ForeColor = TextColor
            tlabel.AutoSize = True
            temppanel.Controls.Add(tlabel)

            ' panelTop and panelLeft are reused as the grid origin inside the panel. The rows'
            ' total height is centred and moved down 20 px, below the caption. rest is the left
            ' margin each row restarts from.
            panelTop = CType((temppanel.Height / 2) - (rows * (186 + sizematters) / 2) + 20, Integer)
            rest = CInt(temppanel.Width / 2 - (((252 + sizematters) * columns) / 2))
            panelLeft = rest
            i = 1
            For Each tempButton In registrationPaths
                newButton = New HoverGradientButton
                tempButton.ButtonText = ButtonDAC.GetButtonText(tempButton.Id)
                newButton.Anchor = (AnchorStyles.Bottom Or AnchorStyles.Left)
                newButton.BackColor1 = DarkColor
                newButton.BackColor2 = DarkColor
                newButton.BorderHoverColor = MidColor
                newButton.BorderNormalColor = MidColor
                newButton.BorderSelectedColor = MidColor
                newButton.ClickColor1 = DarkColor
                newButton.ClickColor2 = DarkColor
                newButton.Curvature = 0
                newButton.DialogResult = DialogResult.None
                newButton.ForeColor = TextColor
                newButton.HoverColor1 = DarkColor
                newButton.HoverColor2 = DarkColor
                newButton.HoverForeColor = MidColor
                ' Buttons are 246 x 180 on a 252 x 186 pitch, which leaves a 6 px gap. They are
                ' offset 12 px and 9 px from the origin.
                newButton.Location = New Point(12 + panelLeft, 9 + panelTop)
                ' The Id stored as Name is what the refresh branch above matches against.
                newButton.Name = tempButton.Id
                newButton.Font = New Font(newButton.Font.FontFamily.Name, 16)
                newButton.Text = PMSG(If(tempButton.ButtonText.Where(Function(p) p.LanguageId = _currentLanguageId).Select(Function(p) p.Text).FirstOrDefault(), ""), "")
                newButton.SelectedColor1 = DarkColor
                newButton.SelectedColor2 = DarkColor
                newButton.SelectedHoverColor1 = DarkColor
                newButton.SelectedHoverColor2 = DarkColor
                newButton.Size = New Size(246 + sizematters, 180 + sizematters)
                newButton.TabIndex = 0
                newButton.TextAlign = ContentAlignment.MiddleCenter
                ' The handler is attached only when the button is created, so reshowing the panel
                ' adds no second handler.
                AddHandler newButton.Click, AddressOf PathButton_Click
                temppanel.Controls.Add(newButton)
                newButton.Visible = True
                newButton.BringToFront()
                counter += 1
                panelLeft += (252 + sizematters)
                ' After every columns-th button, the next one starts a new row at the left margin.
                ' With 5 buttons and 3 columns, buttons 4 and 5 form the second row.
                If counter Mod columns = 0 Then
                    panelTop += (186 + sizematters)
                    panelLeft = rest
                End If
                i += 1
            Next

        End If

        ' A path is chosen by clicking a button, so the keyboard, the Next button and TabTip are
        ' put away before ChangeLng runs.
        KeyBoard1.Visible = False
        NextButton.Visible = False
        StopTABTIP()

        ChangeLng()
    End Sub

    ''' <summary>
    ''' Shows the company choice either as a button grid, when ButtonSelector is set, or as a list
    ''' in CoolChoice1 that is confirmed with NextButton. sizematters plays the same shrinking role
    ''' as in DisplayRegistrationPaths. bCompanyModeOn is set on every call, in both modes.
    ''' </summary>
    Private Sub DisplayCompanySelector(Optional ByVal sizematters As Integer = 0)
        bCompanyModeOn = True
        ' Hide labels
        StepLabel.Hide()

        ' Hide all boxes
        CoolChoice1.Hide()
        CoolText1.Hide()
        CoolNote1.Hide()
        CoolQuest1.Hide()
        CoolDate1.Hide()
        CoolMessage1.Hide()
        CoolPass1.Hide()
        CoolScannedImage1.Hide()
        CoolVisitorImage1.Hide()
        CoolNDA1.Hide()

        ' These texts are set even in grid mode, where CoolChoice1 stays hidden.
        CoolChoice1.TextLabel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Text
        CoolChoice1.HelpTextLabel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).HelpText
        UseImage(globalsettings.SelfServiceImage, globalsettings.SelfServiceImagePath, globalsettings.SelfServiceImageSize)

        ' Company button selector
        Dim rows As Int16
        Dim columns As Int16
        Dim buttons As Integer
        Dim rest As Integer
        Dim i As Integer
        Dim panelHeight As Integer
        Dim panelWidth As Integer
        Dim panelTop As Integer
        Dim panelLeft As Integer
        Dim temppanel As CustomPanel
        Dim counter As Int16
        Dim newButton As HoverGradientButton
        Dim companies As Company

        If globalsettings.ButtonSelector Then
            If pnlMain.Controls.ContainsKey("CompanyPanel") Then
                pnlMain.Controls.Item("CompanyPanel").Visible = True
            Else

                counter = 0
                buttons = CType(LocationDAC.Location(My.Settings.Location).Companies.Count, Int16)
                ' Same grid shape rule as the path grid. Cells here are 146 x 80 on a 152 x 86
                ' pitch, the panel counts 162 px per column plus 80 px of margin, and the minimum
                ' is 835 x 260. For 9 companies: 3 columns and 3 rows, height 3*86+80 = 338, width
                ' 3*162+80 = 566, which is raised to 835.
                columns = CType(Ceiling(Sqrt(buttons)), Int16)
                If columns > 7 Then columns = 7
                If buttons <= 4 Then columns = buttons
                rows = CType(Ceiling(buttons / columns), Int16)
                panelHeight = rows * (86 + sizematters) + 80
                panelWidth = columns * (162 + sizematters) + 80
                If panelHeight < 260 Then panelHeight = 260
                If panelWidth < 835 Then panelWidth = 835

                If globalsettings.TouchScreen And My.Settings.KeyboardOSK Then
                    If sizematters = 0 Then
                        SetBottomPos()
                    End If
                    panelTop = pnlTop.Height + 10
                    panelLeft = CInt((pnlMain.Width / 2) - (panelWidth / 2))
                Else
                    panelTop = CType(pnlTop.Height + ((hbbBottom.Top - pnlTop.Height) / 2) - (panelHeight / 2), Integer)
                    panelLeft = CInt((pnlMain.Width / 2) - (panelWidth / 2))
                End If
                'Check if top < pnlTop.Height
                If panelTop < pnlTop.Height AndAlso panelHeight > 260 Then
                    ' Shrink-and-retry as for paths, with 260 as the height floor that stops the
                    ' recursion.
                    numberOfSizeChanges += 1
                    DisplayCompanySelector(-5 * numberOfSizeChanges)
                    Exit Sub
                End If

                'Check if the panel is covered by the bottom band
                If panelHeight + panelTop > hbbBottom.Top AndAlso panelHeight > 260 Then
                    numberOfSizeChanges += 1
                    DisplayCompanySelector(-3 * numberOfSizeChanges)
                    Exit Sub
                End If

                temppanel = New CustomPanel
                temppanel.Anchor = (AnchorStyles.Bottom Or AnchorStyles.Left)
                temppanel.BackColor = Color.FromArgb(CType(IIf(((DarkColor.R + 20) > 255), 255, DarkColor.R + 20), Integer), CType(IIf(((DarkColor.G + 20) > 255), 255, DarkColor.G + 20), Integer), CType(IIf(((DarkColor.B + 20) > 255), 255, DarkColor.B + 20), Integer))
                temppanel.BackColor2 = Color.FromArgb(CType(IIf(((DarkColor.R - 20) < 0), 0, DarkColor.R - 20), Integer), CType(IIf(((DarkColor.G - 20) < 0), 0, DarkColor.G - 20), Integer), CType(IIf(((DarkColor.B - 20) < 0), 0, DarkColor.B - 20), Integer))
                temppanel.BorderColor = LightColor
                temppanel.BorderWidth = 2
                temppanel.BorderStyle = BorderStyle.FixedSingle
                temppanel.Curvature = 25
                temppanel.DialogResult = DialogResult.None
                temppanel.ForeColor = TextColor
                temppanel.GradientMode = LocalLinearGradientMode.Vertical
                temppanel.Location = New Point(panelLeft, panelTop)
                ' "CompanyPanel" is the key checked on later calls and by DisplayKeyboard.
                temppanel.Name = "CompanyPanel"
                temppanel.Size = New Size(panelWidth, panelHeight)
                temppanel.TabIndex = 0

                pnlMain.Controls.Add(temppanel)
                Dim tlabel As System.Windows.Forms.Label
                tlabel = New System.Windows.Forms.Label
                tlabel.Name = "TextLabel"
                tlabel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Text
                tlabel.Location = New Point(CInt(temppanel.Width / 2 - (((152 + sizematters) * columns) / 2) + 10), 15)
                tlabel.TextAlign = ContentAlignment.TopCenter
                tlabel.Font = New Font("Arial", 14, FontStyle.Regular)
                tlabel.ForeColor = TextColor
                tlabel.AutoSize = True
                temppanel.Controls.Add(tlabel)

                ' The grid origin is centred vertically and moved down 20 px, below the caption.
                ' rest is the left margin each row returns to.
                panelTop = CType((temppanel.Height / 2) - (rows * (86 + sizematters) / 2) + 20, Integer)
                rest = CInt(temppanel.Width / 2 - (((152 + sizematters) * columns) / 2))
                panelLeft = rest
                For Each companies In LocationDAC.Location(My.Settings.Location).Companies
                    Dim logo As String = ""
                    logo = companies.LogoCompanySelector
                    newButton = New HoverGradientButton
                    newButton.Anchor = (AnchorStyles.Bottom Or AnchorStyles.Left)
                    newButton.BackColor1 = DarkColor
                    newButton.BackColor2 = DarkColor
                    newButton.BorderHoverColor = MidColor
                    newButton.BorderNormalColor = MidColor
                    newButton.BorderSelectedColor = MidColor
                    newButton.ClickColor1 = DarkColor
                    newButton.ClickColor2 = DarkColor
                    newButton.Curvature = 0
                    newButton.DialogResult = DialogResult.None
                    newButton.ForeColor = TextColor
                    newButton.HoverColor1 = DarkColor
                    newButton.HoverColor2 = DarkColor
                    newButton.HoverForeColor = MidColor
                    newButton.Location = New Point(12 + panelLeft, 9 + panelTop)
                    newButton.Name = companies.ID
                    ' An existing logo file replaces the caption; otherwise the company name is
                    ' drawn at 12 pt. Image.FromFile keeps the file locked while the image is in
                    ' use.
                    If IO.File.Exists(logo) Then
                        newButton.Image = Image.FromFile(logo)
                    Else
                        newButton.Font = New Font(newButton.Font.FontFamily.Name, 12)
                        newButton.Text = companies.Name
                    End If
                    newButton.SelectedColor1 = DarkColor
                    newButton.SelectedColor2 = DarkColor
                    newButton.SelectedHoverColor1 = DarkColor
                    newButton.SelectedHoverColor2 = DarkColor
                    newButton.Size = New Size(146 + sizematters, 80 + sizematters)
                    newButton.TabIndex = 0
                    newButton.TextAlign = ContentAlignment.MiddleCenter
                    AddHandler newButton.Click, AddressOf CompButton_Click
                    temppanel.Controls.Add(newButton)
                    newButton.Visible = True
                    newButton.BringToFront()
                    i += 1
                    panelLeft += (152 + sizematters)
                    ' i starts at its default 0 and is incremented before the test, so the row
                    ' wraps after every columns-th company, just like counter in the path grid.
                    If i Mod columns = 0 Then
                        panelTop += (86 + sizematters)
                        panelLeft = rest
                    End If
                Next
            End If

            KeyBoard1.Visible = False
            NextButton.Visible = False
            StopTABTIP()
        Else
            ' List mode rebuilds the list on every call: one item per company, with the Company
            ' object kept in Tag.
            CoolChoice1.lvChoice.Clear()
            CoolChoice1.lvChoice.Columns.Add("Firma", CoolChoice1.lvChoice.Width - 22)
            For Each companies In LocationDAC.Location(My.Settings.Location).Companies
                Dim lvi As ListViewItem
                lvi = New ListViewItem(companies.Name)
                lvi.Tag = companies
                CoolChoice1.lvChoice.Items.Add(lvi)
            Next

            ' An empty or unknown sSelectedCompany selects the first item; a known one is found
            ' through its name in colCompanies. Both paths index Items(0) or the found item
            ' directly, so the list must not be empty.
            If sSelectedCompany = "" Then
                CoolChoice1.lvChoice.Items(0).Selected = True
                CoolChoice1.lvChoice.FocusedItem = CoolChoice1.lvChoice.Items(0)
                If CoolChoice1.lvChoice.Items(0) IsNot Nothing Then
                    CoolChoice1.lvChoice.Items(0).EnsureVisible()
                End If
            ElseIf colCompanies.ContainsKey(sSelectedCompany) Then
                ' FindItemWithText returns the first item whose text begins with the given name.
                CoolChoice1.lvChoice.FindItemWithText(colCompanies(sSelectedCompany).Name).Selected = True
                CoolChoice1.lvChoice.FocusedItem = CoolChoice1.lvChoice.FindItemWithText(colCompanies(sSelectedCompany).Name)
                If CoolChoice1.lvChoice.FindItemWithText(colCompanies(sSelectedCompany).Name) IsNot Nothing Then
                    CoolChoice1.lvChoice.FindItemWithText(colCompanies(sSelectedCompany).Name).EnsureVisible()
                End If
            Else
                CoolChoice1.lvChoice.Items(0).Selected = True
                CoolChoice1.lvChoice.FocusedItem = CoolChoice1.lvChoice.Items(0)
                If CoolChoice1.lvChoice.Items(0) IsNot Nothing Then
                    CoolChoice1.lvChoice.Items(0).EnsureVisible()
                End If
            End If

            ' The font size follows the Gjestebok keyboard type: 16 pt on touch screens, 10 pt
            ' otherwise. The KeyBoard1 visibility set here is decided again by DisplayKeyboard
            ' below, which checks My.Settings.KeyboardGjestebok instead.
            If (globalsettings.TouchScreen And globalsettings.OnScreenKeyboard = KeyBoardType.Gjestebok) Then
                If KeyBoard1.Visible = False Then
                    KeyBoard1.Visible = True
                End If
                CoolChoice1.lvChoice.Font = New Font(CoolChoice1.lvChoice.Font.FontFamily, 16, FontStyle.Regular)
            Else
                KeyBoard1.Visible = False
                CoolChoice1.lvChoice.Font = New Font(CoolChoice1.lvChoice.Font.FontFamily, 10, FontStyle.Regular)
            End If
            CoolChoice1.Visible = True

            DisplayKeyboard()
            NextButton.Visible = True

            ' Focus goes to the list so that keyboard input moves the selection.
            CoolChoice1.lvChoice.Select()
            CoolChoice1.lvChoice.Focus()
        End If
        ChangeLng()
    End Sub

    ''' <summary>
    ''' The result depends only on the settings and on which boxes and selector panels are visible,
    ''' so call it after those have been shown or hidden. The two keyboards are handled
    ''' independently, and both can be active at once.
    ''' </summary>
    Private Sub DisplayKeyboard()
        If (globalsettings.TouchScreen And My.Settings.KeyboardGjestebok) Then
            ' The built-in keyboard is hidden while the NDA or either image box is showing.
            ' Otherwise it is shown only if it is not already visible.
            If (CoolNDA1.Visible Or CoolScannedImage1.Visible Or CoolVisitorImage1.Visible) Then
                KeyBoard1.Hide()
            ElseIf KeyBoard1.Visible = False Then
                KeyBoard1.Show()
            End If
        Else
            KeyBoard1.Hide()
        End If
        If (globalsettings.TouchScreen And My.Settings.KeyboardTABTIP) Then
            ' TabTip is stopped while the NDA or a visible selector panel is on screen; a panel
            ' that exists but is hidden does not count. When neither panel has been created, only
            ' the NDA decides.
            If (pnlMain.Controls.ContainsKey("CompanyPanel") Or pnlMain.Controls.ContainsKey("PathPanel")) Then
                If (CoolNDA1.Visible Or (pnlMain.Controls.ContainsKey("CompanyPanel") AndAlso pnlMain.Controls.Item("CompanyPanel").Visible) Or (pnlMain.Controls.ContainsKey("PathPanel") AndAlso pnlMain.Controls.Item("PathPanel").Visible)) Then
                    StopTABTIP()
                Else
                    StartTABTIP()
                End If
            ElseIf (CoolNDA1.Visible) Then
                StopTABTIP()
            Else
                StartTABTIP()
            End If


        End If
    End Sub

#End Region
#End Region

End Class
