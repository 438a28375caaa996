' Runs the self-service kiosk flow between visitors: it resets the form and then chooses whether
' to show company selection, registration path buttons or the first field directly. It also builds
' the bottom bar of language buttons plus a Back button, and handles clicks on language, back,
' company and path buttons. The handlers share form state: sSelectedCompany, bCompanyModeEnabled,
' CurrentLanguage and the current path button held in button. PathButton_Click stores that button
' first, and CompButton_Click reads it later to decide whether a company choice finishes a path or
' starts plain self service.
Imports BarcodeLib
Imports System.IO
Imports System.ComponentModel
Imports System.Resources
Imports System.Globalization
Imports LANBETEC.Guestbook.Utilities
Imports Guestbook.Types

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#If False Then
    ''' <summary>
    ''' The #If False directive excludes these declarations from compilation, so they add no members
    ''' to the class.
    ''' </summary>
    Public Shared Property CurrentLanguage() As String

    Public Property DarkColor() As System.Drawing.Color

    Public Property MidColor() As System.Drawing.Color

    Public Property TextColor() As System.Drawing.Color
#End If

    ''' <summary>
    ''' Called between visitors: it clears the previous entry and then routes to the first screen,
    ''' which is the path selector, company auto-selection or the first field.
    ''' </summary>
    Private Sub GetReadyForNewEntry()
        Try
            ' Reset previous values and clear form.
            fh.ResetValues(CurrentLanguage)
            ' Cleared before the company checks below so a previous visitor's choice cannot carry
            ' over; it is set again only when the location has exactly one company.
            sSelectedCompany = ""
            bNew = True

            ' Reset photo
            CoolScannedImage1.Picture = Nothing
            CoolScannedImage1.pbVisitor.Refresh()

            ' If there is multiple companies...
            If DataAccess.LocationDAC.Location(My.Settings.Location).Companies.Count > 1 AndAlso _
               lk.NumOfCompanies > 1 Then
                bCompanyModeEnabled = True
            Else
                If DataAccess.LocationDAC.Location(My.Settings.Location).Companies.Count = 1 Then
                    ' With a single company, its ID is chosen automatically so the visitor never
                    ' sees a selector.
                    sSelectedCompany = Tools.StripIllegals(DataAccess.LocationDAC.Location(My.Settings.Location).Companies(0).ID, 50)
                    SetSelectedCompany(True)
                End If
                bCompanyModeEnabled = False
            End If

            ' If there is multiple pre-defined paths then...
            If lk.HasPaths Then
                ' Path buttons appear only when there is more than one button; with one button or
                ' none the form goes straight to the first field.
                If DataAccess.ButtonDAC.GetButtons().Count > 1 Then
                    DisplayRegistrationPaths(0)
                Else
                    DisplayFirst(True)
                End If
            Else
                DisplayFirst(True)
            End If

        Catch nullException As NullReferenceException
            ' Both handlers log the error and show it to the visitor. The display time falls back
            ' to 5 whenever SelfServiceMessageLength is zero or negative.
            HandleError(nullException.Message & ", " & nullException.StackTrace, 0, "GetReadyForNewEntry()", 0, False)
            DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "GetReadyForNewEntry()") & ":" & System.Environment.NewLine & nullException.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        Catch ex As Exception
            HandleError(ex.Message & ", " & ex.StackTrace, 0, "GetReadyForNewEntry()", 0, False)
            DisplayMessage(PMSG(My.Resources.ERR_UNKNOWN_IN, "GetReadyForNewEntry()") & ":" & System.Environment.NewLine & ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the options of an employee field for the selected company, using its EmployeePath
    ''' or "" when it has none. Fields that are not employee fields are left unchanged.
    ''' </summary>
    Private Sub GetEmployeeOverrides(ByVal fp As Field)
        If bCompanyModeEnabled AndAlso Not bCompanyModeOn Then
            If sSelectedCompany <> "" Then
                Dim comp As Company = colCompanies.Item(sSelectedCompany)
                If fp.IsEmployee Then
                    If comp.EmployeePath = "" Then
                        fp.BuildOptions("", comp)
                    Else
                        fp.BuildOptions(comp.EmployeePath, comp)
                    End If
                End If
            End If
        Else
            ' Outside the enabled-but-not-on company mode, the only extra guard is a non-empty
            ' company collection; the rebuild itself is the same in both branches.
            If colCompanies.Count > 0 AndAlso sSelectedCompany <> "" Then
                Dim comp As Company = colCompanies.Item(sSelectedCompany)
                If fp.IsEmployee Then
                    If comp.EmployeePath = "" Then
                        fp.BuildOptions("", comp)
                    Else
                        fp.BuildOptions(comp.EmployeePath, comp)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lays out the branding labels against the right edge of the screen's working area. For
    ''' example, on a 1920-pixel-wide area with BrandText set, both labels start at x = 1592 and, at
    ''' 328 wide, end exactly at the edge.
    ''' </summary>
    Private Sub CreateBranding()
        If globalsettings.BrandText <> "" Then
            lblCopyRight.Location = New Point(My.Computer.Screen.WorkingArea.Width - 328, 10)
            lblCopyRight.Text = PMSG(globalsettings.BrandText, "")
            lblCopyRight.Font = New Font("Microsoft Sans Serif", 10)
            lblCopyRight.Visible = True
            lblCopyRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblCopyRight.AutoSize = False
            lblCopyRight.Size = New Size(328, 40)
            lblLink.Location = New Point(My.Computer.Screen.WorkingArea.Width - 328, 52)
            lblLink.AutoSize = False
            lblLink.Size = New Size(328, 20)
            lblLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblLink.Text = "© Northwind Visitor Systems - www.visitorsystems.example"
            lblLink.Font = New Font("Microsoft Sans Serif", 10)
        Else
            lblCopyRight.Location = New Point(My.Computer.Screen.WorkingArea.Width - 197, 9)
            lblCopyRight.Text = "© Northwind Visitor Systems"
            lblCopyRight.Font = New Font("Microsoft Sans Serif", 12)
            lblCopyRight.Visible = False
            lblLink.Location = New Point(My.Computer.Screen.WorkingArea.Width - 197, 9)
            lblLink.AutoSize = False
            lblLink.Size = New Size(197, 60)
            lblLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblLink.Text = PMSG("© Northwind Visitor Systems#www.visitorsystems.example#Tlf. 555 00 000", "")
            lblLink.Font = New Font("Microsoft Sans Serif", 12)
        End If
    End Sub

    ''' <summary>
    ''' Adds at most four language buttons and then one Back button to hbbBottom, placed left to
    ''' right 152 pixels apart (146 wide plus a 6-pixel gap).
    ''' </summary>
    Private Sub makeLanguageButtons()
        Dim bInUse As Boolean, sLanguageName As String = "", sID As String = "", i As Integer, I2 As Integer = 2
        Dim iLeftPos As Int32 = 0, sFlag As String, iShortCut As Int16 = 0

        ' The loop runs to Count inclusive; the extra last pass, where i = Count, builds the Back
        ' button.
        For i = 0 To fh.Languages.Count
            sFlag = ""
            If i < fh.Languages.Count Then
                bInUse = fh.Languages(i).IsInUse
            Else
                bInUse = False
            End If
            ' After four language buttons have been added (iShortCut = 4), any further languages
            ' are treated as not in use and skipped.
            If iShortCut > 3 OrElse bInUse = False Then
                bInUse = False
            End If
            If bInUse Or i = fh.Languages.Count Then
                If i = fh.Languages.Count Then
                    sID = "Back"
                    ' The Back caption comes from the entry of the language currently in use.
                    sLanguageName = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).BackButton
                ElseIf fh.Languages(i).IsInUse Then
                    sID = fh.Languages(i).ID
                    sLanguageName = UpperCaseFirstLetter(CultureInfo.GetCultureInfo(fh.Languages(i).ID).NativeName)
                    sFlag = fh.Languages(i).Flag
                End If
                Dim btnHG As New HoverGradientButton
                btnHG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
                btnHG.BackColor1 = DarkColor
                btnHG.BackColor2 = DarkColor
                btnHG.BorderHoverColor = MidColor
                btnHG.BorderNormalColor = MidColor
                btnHG.BorderSelectedColor = MidColor
                btnHG.ClickColor1 = DarkColor
                btnHG.ClickColor2 = DarkColor
                btnHG.Curvature = 12
                btnHG.DialogResult = System.Windows.Forms.DialogResult.None
                btnHG.ForeColor = TextColor
                btnHG.HoverColor1 = DarkColor
                btnHG.HoverColor2 = DarkColor
                btnHG.HoverForeColor = MidColor
                btnHG.Location = New System.Drawing.Point(12 + iLeftPos, 9)
                btnHG.Name = sID
                If File.Exists(sFlag) Then btnHG.Image = Image.FromFile(sFlag)
                btnHG.SelectedColor1 = DarkColor
                btnHG.SelectedColor2 = DarkColor
                btnHG.SelectedHoverColor1 = DarkColor
                btnHG.SelectedHoverColor2 = DarkColor
                btnHG.Size = New System.Drawing.Size(146, 60)
                ' In the WinForms Shortcut enum F1 is 112, so I2 = 2 gives 113, which is F2. This
                ' matches the "(F2)" caption, and because I2 grows only for shown buttons the keys
                ' run on without gaps.
                btnHG.ShortCutKey = CType(112 + I2 - 1, Shortcut)
                btnHG.ShowShortCutKey = True
                btnHG.TabIndex = 0
                ' A flag image exists: the caption is bottom-aligned in size 8 beneath it.
                ' Otherwise the caption is centred in size 12. On touch screens the F-key hint is
                ' left out.
                If File.Exists(sFlag) = False Then btnHG.Text = sLanguageName & IIf(globalsettings.TouchScreen, "", " (F" & I2 & ")")
                If File.Exists(sFlag) = False Then btnHG.TextAlign = ContentAlignment.MiddleCenter
                If File.Exists(sFlag) = False Then btnHG.Font = New Font(btnHG.Font.FontFamily.Name, 12)
                If File.Exists(sFlag) = True Then btnHG.Text = sLanguageName & IIf(globalsettings.TouchScreen, "", " (F" & I2 & ")")
                If File.Exists(sFlag) = True Then btnHG.TextAlign = ContentAlignment.BottomCenter
                If File.Exists(sFlag) = True Then btnHG.Font = New Font(btnHG.Font.FontFamily.Name, 8)

                ' Only language buttons get the KeyDown handler. The Back button answers clicks
                ' only.
                If i = fh.Languages.Count Then
                    AddHandler btnHG.Click, AddressOf HGButton_Back
                    hbbBottom.Controls.Add(btnHG)
                Else
                    If fh.Languages(i).IsInUse Then
                        AddHandler btnHG.Click, AddressOf HGButton_Click
                        AddHandler btnHG.KeyDown, AddressOf HGButton_KeyDown
                        hbbBottom.Controls.Add(btnHG)
                        iShortCut = iShortCut + 1
                    End If
                End If
                I2 += 1
                iLeftPos += 152
            End If
        Next
    End Sub

    Private Sub CreateEvacuationButton()

    End Sub

    ''' <summary>
    ''' Name holds the language ID set when the button was built, so any key pressed while the
    ''' button has focus switches language, just as a click does.
    ''' </summary>
    Private Sub HGButton_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        CurrentLanguage = DirectCast(sender, HoverGradientButton).Name
        DisplayFirst(True)
    End Sub

    Protected Friend Sub HGButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CurrentLanguage = DirectCast(sender, HoverGradientButton).Name
        DisplayFirst(True)
    End Sub

    Protected Friend Sub HGButton_Back(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The current field is stored first so that the visitor's input is kept when stepping
        ' back.
        StoreCurrentField()
        DisplayPrevious()
    End Sub

    ''' <summary>
    ''' The clicked button's Name is the company ID. When button is Nothing no path button was
    ''' chosen, so plain self service starts. Otherwise the path's field mapping or button function
    ''' takes over.
    ''' </summary>
    Protected Friend Sub CompButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        sSelectedCompany = DirectCast(sender, HoverGradientButton).Name
        SetSelectedCompany(True)
        ' If not from path, display self service
        If button Is Nothing Then
            fh.ResetValues(CurrentLanguage)
            DisplayNext()
            If Me.pnlMain.Controls.ContainsKey("CompanyPanel") Then Me.pnlMain.Controls("CompanyPanel").Visible = False
        Else
            ' If button has fieldmapping then find field mapping name from ID and display self service.
            If button.FieldMapping <> "" Then
                ' The field mapping is loaded before the values are reset, the same order
                ' PathButton_Click uses.
                fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex(button.FieldMapping))
                fh.ResetValues(CurrentLanguage)
                DisplayNext()
                If Me.pnlMain.Controls.ContainsKey("CompanyPanel") Then Me.pnlMain.Controls("CompanyPanel").Visible = False
            Else
                ' Else do the button function.
                DoButtonFunctions(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the clicked path button by name. If no button is found, the path panel stays hidden
    ''' and nothing else happens.
    ''' </summary>
    Protected Friend Sub PathButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.pnlMain.Controls("PathPanel").Visible = False
        button = DataAccess.ButtonDAC.GetButton(CType(sender, HoverGradientButton).Name)

        If Not button Is Nothing Then
            ' If button has fieldmapping then find field mapping name from ID and display self service.
            If button.FieldMapping <> "" Then
                fh.SetFieldMapping(DataAccess.FieldMapDAC.LoadIndex(button.FieldMapping))
                fh.ResetValues(CurrentLanguage)
                DisplayFirst(False)
            Else
                ' Else do the button function.
                If bCompanyModeOn Then
                    DisplayCompanySelector(0)
                Else
                    DoButtonFunctions(True)
                End If
            End If
        End If

    End Sub

End Class
