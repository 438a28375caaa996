' Drives the self-service form's step-by-step entry of visitor fields: for the field a caller
' passes in, it fills and shows the one input panel that matches the field type and hides the
' rest, then reads the answer back out of that same panel into the field. The shared index
' iCurField and CurrentLanguage tie the steps together, since storing and validating look up
' fh.Fields(iCurField) and its texts for the current language rather than taking the field as an
' argument. A field therefore has to be displayed through SetTexts before StoreCurrentField can
' read a meaningful value from its panel. Captions on the panels and bottom buttons are refreshed
' at the end of every display, and the constructor picks the form's four theme colors once from
' the configured template.
Option Explicit On
Imports Guestbook.DataAccess

Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

    Private searchString As String = ""
    Private IsSearching As Boolean = False
    Private bEvacuate As Boolean = False
    Private bRefreshWindow As Boolean = False
    Private iRefreshTime As Integer = 0
    Private AllowedClosedown As Boolean = False
    Private MustBePreRegistered As Boolean = False
    Private SetUpperCase As Boolean = False
    Private QSTouchUsed As Boolean = False

    Private Finish As Boolean = False

#Region "Screen set up"

    ''' <summary>
    ''' Rewrites the captions from the current language entry, so calling it after a language switch
    ''' or a field display keeps labels, path buttons, keyboard keys and the Back button in step.
    ''' The company and path panels are optional children, which is why each is looked up by key
    ''' before its TextLabel is touched; indexing a missing key yields Nothing and the chained
    ''' .Controls call would throw.
    ''' </summary>
    Private Sub ChangeLng()
        Dim ctl As Control
        If pnlMain.Controls.ContainsKey("CompanyPanel") Then
            pnlMain.Controls("CompanyPanel").Controls("TextLabel").Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).Text
        End If
        If pnlMain.Controls.ContainsKey("PathPanel") Then
            pnlMain.Controls("PathPanel").Controls("TextLabel").Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PathText

            Dim obj As Object
            For Each ctl In pnlMain.Controls("PathPanel").Controls

                If TypeOf ctl Is HoverGradientButton Then
                    obj = CType(ctl, HoverGradientButton)
                    ' For every path button the whole stored-button list is scanned and the
                    ' matching button's texts are reloaded through ButtonDAC, so text changes in
                    ' the store appear on the next call.
                    For Each item As Types.Button In ButtonDAC.GetButtons
                        If obj.Name = item.Id Then
                            item.ButtonText = ButtonDAC.GetButtonText(item.Id)
                            ' Each path button is matched to its stored button by Name = Id. A
                            ' stored button without a text for the current language keeps its
                            ' current text, because FirstOrDefault yields Nothing for it.
                            Dim btnText = item.ButtonText.FirstOrDefault(Function(x) x.LanguageId = CurrentLanguage)
                            If btnText IsNot Nothing Then obj.Text = PMSG(btnText.Text, "")
                        End If
                    Next
                End If
            Next


        End If
        lblWelcomeText.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).WelcomeText, "")
        lblInstructionText.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).WelcomeHelpText, "")
        KeyBoard1.deleteButton.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).DeleteButton
        KeyBoard1.spaceButton.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).SpaceButton
        NextButton.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).NextButton
        CoolPass1.lblHelpText.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PassWordHelpText, "")
        CoolPass1.lblText.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).PassWordText, "")
        CoolSearchList1.lblText.Text = PMSG(fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).RecognizeText, "")
        CoolSearchList1.btnCancel.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).SearchCancelButton
        CoolSearchList1.btnOk.Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).SearchOKButton
        ' An open search list is hidden on every call, and SetTexts always ends with this method,
        ' so moving to another field dismisses it.
        If CoolSearchList1.Visible Then
            CoolSearchList1.Visible = False
        End If
        For Each ctrl As Control In hbbBottom.Controls
            If ctrl.GetType Is GetType(HoverGradientButton) Then
                If CType(ctrl, HoverGradientButton).Name = "Back" Then
                    ' Without a touch screen the Back caption gets a function-key hint built from
                    ' the number of bottom-bar controls minus one; with five controls in hbbBottom
                    ' the caption becomes the language's back text followed by " (F4)".
                    CType(ctrl, HoverGradientButton).Text = fh.Languages(fh.LanguageIndexAt(CurrentLanguage)).BackButton & IIf(globalsettings.TouchScreen = True, "", " (F" & hbbBottom.Controls.Count - 1 & ")")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills and shows the input panel for field fp according to its FieldType. Each branch reveals
    ''' its own panel and hides the others only when that panel is not yet visible, so consecutive
    ''' fields of the same type keep the layout and only have texts and value replaced; the NDA
    ''' branch re-initializes and shows its panel every time. fp is dereferenced straight away, so
    ''' callers must supply a field.
    ''' </summary>
    Private Sub SetTexts(Optional fp As Types.Field = Nothing, Optional bReset As Boolean = False)
        ' With bReset the stored value is cleared first, so the panel opens empty and, for lists,
        ' no earlier choice is preselected.
        If bReset Then
            fp.Value = ""
        End If
        Select Case fp.FieldType
            Case FieldDataTypes.Table
                CoolChoice1.TextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).Text
                CoolChoice1.HelpTextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText
                CoolChoice1.lvChoice.Clear()
                ' The list is rebuilt from scratch on each display: cleared, then given one column
                ' 22 pixels narrower than the control.
                CoolChoice1.lvChoice.Columns.Add("Ansatt", CoolChoice1.lvChoice.Width - 22)

                If CoolChoice1.Visible = False Then
                    StepLabel.Show()
                    CoolChoice1.Show()
                    CoolScannedImage1.Hide()
                    CoolVisitorImage1.Hide()
                    CoolText1.Hide()
                    CoolDate1.Hide()
                    CoolNote1.Hide()
                    CoolQuest1.Hide()
                    NextButton.Show()
                    CoolNDA1.Hide()
                End If
                ' Employee lists carry each Employee object in the item's Tag, which
                ' StoreCurrentField copies into fp.Employee when that item is focused.
                If fp.IsEmployee Then
                    GetEmployeeOverrides(fp)
                    Dim lvi As ListViewItem
                    For Each emp As Types.Employee In fp.Employees
                        lvi = New ListViewItem(emp.Name)
                        lvi.Tag = emp
                        CoolChoice1.lvChoice.Items.Add(lvi)
                    Next
                Else
                    ' In value mode BuildOptions is called with an empty path; otherwise the path
                    ' is the selected company's EmployeePath when the company is known and has
                    ' one, else the field's ListFile. A known company with an empty EmployeePath
                    ' therefore falls back to ListFile exactly like an unknown company.
                    If fp.ListMode = Types.ListOptions.Value Then
                        Dim lvi As ListViewItem
                        fp.BuildOptions("", Nothing)

                        For Each opt As String In fp.Options
                            lvi = New ListViewItem(opt)
                            CoolChoice1.lvChoice.Items.Add(lvi)
                        Next
                    Else
                        If colCompanies.ContainsKey(sSelectedCompany) Then
                            If colCompanies(sSelectedCompany).EmployeePath <> "" Then
                                fp.BuildOptions(colCompanies(sSelectedCompany).EmployeePath, Nothing)
                            Else
                                fp.BuildOptions(fp.ListFile, Nothing)
                            End If
                        Else
                            fp.BuildOptions(fp.ListFile, Nothing)
                        End If
                        Dim lvi As ListViewItem
                        For Each opt As String In fp.Options
                            lvi = New ListViewItem(opt)
                            CoolChoice1.lvChoice.Items.Add(lvi)
                        Next
                    End If
                End If

                ' A previous answer is re-selected unless it is empty or still the default text.
                ' FindItemWithText matches items whose text starts with the value, ignoring case,
                ' so a stored "Ann" selects the first item beginning with "Ann". FocusedItem is
                ' set as well as Selected because StoreCurrentField reads only FocusedItem.
                If Not (fp.Value = "" Or fp.Value = fp.Text(fp.TextIndexAt(CurrentLanguage)).DefaultText) AndAlso CoolChoice1.lvChoice.FindItemWithText(fp.Value) IsNot Nothing Then
                    CoolChoice1.lvChoice.FindItemWithText(fp.Value).Selected = True
                    CoolChoice1.lvChoice.FocusedItem = CoolChoice1.lvChoice.FindItemWithText(fp.Value)
                    If CoolChoice1.lvChoice.FindItemWithText(fp.Value) IsNot Nothing Then
                        CoolChoice1.lvChoice.FindItemWithText(fp.Value).EnsureVisible()
                    End If
                End If

                ' The on-screen keyboard appears only when the machine is set up as a touch screen
                ' and the KeyboardGjestebok setting is on; the list font is raised to 16 points in
                ' that case and kept at 10 otherwise. The same keyboard rule repeats in the text,
                ' date, note and image branches.
                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                    CoolChoice1.lvChoice.Font = New Font(CoolChoice1.lvChoice.Font.FontFamily, 16, FontStyle.Regular)
                Else
                    KeyBoard1.Visible = False
                    CoolChoice1.lvChoice.Font = New Font(CoolChoice1.lvChoice.Font.FontFamily, 10, FontStyle.Regular)
                End If

                ' Select and Focus put keyboard focus in the list, so arrow keys act on it at
                ' once.
                CoolChoice1.lvChoice.Select()
                CoolChoice1.lvChoice.Focus()

            Case FieldDataTypes.Str, FieldDataTypes.Memo
                CoolText1.TextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).Text
                CoolText1.HelpTextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText
                ' DefaultValue hands the field's default text to the text panel; StoreCurrentField
                ' later blanks a stored value equal to that text.
                CoolText1.DefaultValue = fp.Text(fp.TextIndexAt(CurrentLanguage)).DefaultText
                CoolText1.txt.Text = fp.Value
                If CoolText1.Visible = False Then
                    StepLabel.Show()
                    CoolText1.Show()
                    NextButton.Show()
                    CoolScannedImage1.Hide()
                    CoolVisitorImage1.Hide()
                    CoolChoice1.Hide()
                    CoolDate1.Hide()
                    CoolNote1.Hide()
                    CoolQuest1.Hide()
                    CoolNDA1.Hide()
                End If

                ' Employee fields get name autocompletion from the employee list; other fields
                ' have all three autocomplete properties reset, since the same text box is reused
                ' and would otherwise keep an earlier employee field's suggestions.
                If fp.IsEmployee Then
                    GetEmployeeOverrides(fp)
                    CoolText1.InitializeAutoCompleteEmployee(fp.Employees)
                Else
                    CoolText1.txt.AutoCompleteMode = AutoCompleteMode.None
                    CoolText1.txt.AutoCompleteCustomSource = Nothing
                    CoolText1.txt.AutoCompleteSource = AutoCompleteSource.None
                End If

                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                Else
                    KeyBoard1.Visible = False
                End If
                ' Selecting all existing text means the first keystroke replaces a previously
                ' stored answer instead of appending to it.
                CoolText1.txt.SelectAll()
                CoolText1.txt.Focus()

            Case FieldDataTypes.Date
                CoolDate1.TextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).Text
                ' The help text names the expected date layout from the current culture's short
                ' date pattern; under en-US this appends ", Format(M/d/yyyy)".
                CoolDate1.HelpTextLabel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText + ", Format(" + System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.ToString + ")"

                CoolDate1.txt.Text = fp.Value
                If CoolDate1.Visible = False Then
                    StepLabel.Show()
                    CoolDate1.Show()
                    NextButton.Show()
                    CoolScannedImage1.Hide()
                    CoolVisitorImage1.Hide()
                    CoolChoice1.Hide()
                    CoolText1.Hide()
                    CoolNote1.Hide()
                    CoolQuest1.Hide()
                    CoolNDA1.Hide()
                End If
                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                Else
                    KeyBoard1.Visible = False
                End If
                CoolDate1.txt.SelectAll()
                CoolDate1.txt.Focus()

            Case FieldDataTypes.YesNo
                ' Yes/No questions are answered by the panel's own buttons, so the Next button and
                ' keyboard are hidden; focusing No when the panel first appears makes an Enter
                ' press choose No.
                CoolQuest1.QuestPanel.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).Text, "")
                CoolQuest1.YesButton.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).YesButton
                CoolQuest1.NoButton.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).NoButton
                If CoolQuest1.Visible = False Then
                    CoolQuest1.Visible = True
                    CoolScannedImage1.Hide()
                    CoolVisitorImage1.Hide()
                    CoolNDA1.Hide()
                    KeyBoard1.Visible = False
                    NextButton.Visible = False
                    CoolChoice1.Visible = False
                    CoolText1.Visible = False
                    CoolDate1.Visible = False
                    CoolNote1.Visible = False
                    CoolQuest1.NoButton.Select()
                End If

            Case FieldDataTypes.Notes
                CoolNote1.TextLabel.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).Text, "")
                CoolNote1.HelpTextLabel.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText, "")


                CoolNote1.txt.Text = fp.Value
                If CoolNote1.Visible = False Then
                    CoolNote1.Visible = True
                    CoolScannedImage1.Hide()
                    CoolVisitorImage1.Hide()
                    CoolChoice1.Visible = False
                    CoolText1.Visible = False
                    NextButton.Show()
                    CoolDate1.Hide()
                    CoolNDA1.Hide()
                    CoolQuest1.Visible = False
                    NextButton.Visible = True

                End If

                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                Else
                    KeyBoard1.Visible = False
                End If
                CoolNote1.txt.SelectAll()
                CoolNote1.txt.Focus()
            ' The image panels reuse the field's yes and no texts as their capture and reset
            ' captions.
            Case FieldDataTypes.CapturedImage
                CoolVisitorImage1.lblHelpText.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText, "")
                CoolVisitorImage1.TextLabel.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).Text, "")
                CoolVisitorImage1.btnCapture.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).YesButton
                CoolVisitorImage1.btnReset.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).NoButton
                If CoolVisitorImage1.Visible = False Then
                    CoolVisitorImage1.Show()
                    CoolScannedImage1.Hide()
                    CoolNote1.Visible = False
                    CoolChoice1.Visible = False
                    CoolText1.Visible = False
                    NextButton.Show()
                    CoolDate1.Hide()
                    CoolNDA1.Hide()
                    CoolQuest1.Visible = False
                    NextButton.Visible = True
                End If
                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                Else
                    KeyBoard1.Visible = False
                End If
            Case FieldDataTypes.ScannedImage
                CoolScannedImage1.lblHelpText.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).HelpText, "")
                CoolScannedImage1.TextLabel.Text = PMSG(fp.Text(fp.TextIndexAt(CurrentLanguage)).Text, "")
                CoolScannedImage1.btnCapture.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).YesButton
                CoolScannedImage1.btnReset.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).NoButton
                If CoolScannedImage1.Visible = False Then
                    CoolScannedImage1.Show()
                    CoolVisitorImage1.Hide()
                    ' The scanner id and the obligatory flag are handed to the panel only when it
                    ' becomes visible.
                    CoolScannedImage1.DeviceId = My.Settings.ScannerId
                    CoolScannedImage1.Obligatory = fp.IsObligatory
                    CoolNote1.Visible = False
                    CoolChoice1.Visible = False
                    CoolText1.Visible = False
                    NextButton.Show()
                    CoolDate1.Hide()
                    CoolNDA1.Hide()
                    CoolQuest1.Visible = False
                    NextButton.Visible = True
                End If
                If globalsettings.TouchScreen And My.Settings.KeyboardGjestebok Then
                    If KeyBoard1.Visible = False Then
                        KeyBoard1.Visible = True
                    End If
                Else
                    KeyBoard1.Visible = False
                End If
            ' The NDA panel is re-initialized from the NDAFile setting on every display and has no
            ' Next button; its OK and Cancel buttons carry the field's yes and no texts, and
            ' StoreCurrentField later reads the result from CoolNDA1.Answer.
            Case FieldDataTypes.NDA
                CoolNDA1.lblText.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).Text
                CoolNDA1.btnOK.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).YesButton
                CoolNDA1.btnCancel.Text = fp.Text(fp.TextIndexAt(CurrentLanguage)).NoButton
                CoolNDA1.FilePath = My.Settings.NDAFile
                CoolNDA1.Init()
                CoolNDA1.Show()
                CoolScannedImage1.Hide()
                CoolVisitorImage1.Hide()
                CoolNote1.Visible = False
                CoolChoice1.Visible = False
                CoolText1.Visible = False
                NextButton.Hide()
                CoolDate1.Hide()
                CoolQuest1.Visible = False

        End Select
        ' Captions are refreshed after the panel is filled, so the Back button and path texts
        ' follow CurrentLanguage, and DisplayKeyboard is called last, after the branch has set
        ' KeyBoard1.Visible.
        ChangeLng()
        StepLabel.Visible = True
        DisplayKeyboard()
    End Sub
#End Region

    ''' <summary>
    ''' Copies the answer from the panel shown for fh.Fields(iCurField) into that field. An index of
    ''' -1 or an empty slot means there is nothing to store. List answers come from the focused
    ''' item, so a list with nothing focused stores an empty value.
    ''' </summary>
    Private Sub StoreCurrentField()
        Try
            Dim fp As Types.Field
            If iCurField = -1 Then
                Exit Sub
            End If
            fp = fh.Fields(iCurField)
            If fp Is Nothing Then
                Exit Sub
            End If
            Select Case fp.FieldType
                Case FieldDataTypes.Table

                    If fp.IsEmployee Then
                        If CoolChoice1.lvChoice.FocusedItem IsNot Nothing Then
                            fp.Value = PrepareTextForValidData(CoolChoice1.lvChoice.FocusedItem.Text)
                            fp.Employee = CType(CoolChoice1.lvChoice.FocusedItem.Tag, Types.Employee)
                        Else
                            fp.Value = ""
                        End If
                    Else
                        If CoolChoice1.lvChoice.FocusedItem IsNot Nothing Then
                            fp.Value = PrepareTextForValidData(CoolChoice1.lvChoice.FocusedItem.Text)
                        Else
                            fp.Value = ""
                        End If
                    End If

                Case FieldDataTypes.Memo, FieldDataTypes.Str
                    If fp.IsEmployee Then
                        ' Employee names always go through UpperCaseFirstLetter; other text fields
                        ' do so only when SelfServiceUpperCase is set.
                        fp.Value = UpperCaseFirstLetter(PrepareTextForValidData(CoolText1.txt.Text))
                    Else
                        If globalsettings.SelfServiceUpperCase Then
                            fp.Value = UpperCaseFirstLetter(PrepareTextForValidData(CoolText1.txt.Text))
                        Else
                            fp.Value = PrepareTextForValidData(CoolText1.txt.Text)
                        End If
                    End If
                Case FieldDataTypes.YesNo
                    ' YesNo stores qAnswer rather than reading a control on the panel.
                    fp.Value = qAnswer
                Case FieldDataTypes.Notes
                    fp.Value = PrepareTextForValidData(CoolNote1.txt.Text)
                Case FieldDataTypes.Date
                    ' A date is normalized in two steps, FormatDate on the raw text and then
                    ' ConvertDateTimeInput on that result, and the output is what the field keeps.
                    fp.Value = ConvertDateTimeInput(FormatDate(PrepareTextForValidData(CoolDate1.txt.Text), False, False))
                Case FieldDataTypes.CapturedImage
                    ' A captured photo is stored as JPEG bytes in BinValue, while a scanned image
                    ' takes the panel's Picture as it is; Value is not assigned for either.
                    fp.BinValue = LANBETEC.Guestbook.Utilities.TorriVio.Convert.ConvertImageToByteArray(CoolVisitorImage1.Picture, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case FieldDataTypes.ScannedImage
                    fp.BinValue = CoolScannedImage1.Picture
                Case FieldDataTypes.NDA
                    fp.Value = CoolNDA1.Answer
            End Select
            ' An answer equal to the language's default text is treated as no answer and blanked,
            ' so the placeholder is not kept as data; Table fields are excluded, so a list entry
            ' whose text equals the default text stays stored.
            If fp.Value = fp.Text(fp.TextIndexAt(CurrentLanguage)).DefaultText And Not fp.FieldType = FieldDataTypes.Table Then
                fp.Value = ""
            End If
        Catch ex As Exception
            ' Any exception is reported through HandleError and swallowed, so the field keeps
            ' whatever was assigned before the failure and the caller carries on.
            HandleError(ex.Message, 0, "StoreCurrentField", 1, False)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a date entry only for presence: an obligatory field rejects an empty entry or one
    ''' equal to the trimmed default text, and any entry passes for an optional field. Should the
    ''' field lookup throw, the empty Catch lets the function end without a Return, so VB hands back
    ''' False.
    ''' </summary>
    Private Function ValidateEnteredDate(ByVal sTmp As String) As Boolean
        Try
            Dim fp As Types.Field = fh.Fields(iCurField)
            Dim dfi As System.Globalization.DateTimeFormatInfo = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat

            If fp.IsObligatory Then
                If sTmp = Trim(fp.Text(fp.TextIndexAt(CurrentLanguage)).DefaultText) Or sTmp = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

            Return True
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Validates a typed answer. For an employee field the entry must name a listed employee: names
    ''' are compared after trimming and lower-casing, so " smith " matches "Smith", and the match is
    ''' kept in fp.Employee; no match returns False even for an optional field. Other fields follow
    ''' the same presence rule as ValidateEnteredDate, and any exception counts as invalid.
    ''' </summary>
    Private Function ValidateEnteredText(ByVal sTmp As String) As Boolean
        Try
            Dim fp As Types.Field = fh.Fields(iCurField)
            If fp.IsEmployee Then
                ' fp.Employee is cleared first, so a failed match leaves no employee from an
                ' earlier attempt attached to the field.
                fp.Employee = Nothing
                ' An empty employee list is filled through GetEmployeeOverrides before matching,
                ' so there are names to compare even if no list panel loaded them.
                If fp.Employees.Count = 0 Then
                    GetEmployeeOverrides(fp)
                End If
                For Each emp As Types.Employee In fp.Employees
                    If Trim(emp.Name).ToLower = Trim(sTmp).ToLower Then
                        fp.Employee = emp
                        Return True
                    End If
                Next
                Return False
            Else
                If fp.IsObligatory Then
                    If sTmp = Trim(fp.Text(fp.TextIndexAt(CurrentLanguage)).DefaultText) Or sTmp = "" Then
                        Return False
                    Else
                        Return True
                    End If
                End If

                Return True
            End If
        Catch
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Every stored text answer passes through this method; it returns its input unchanged, so the
    ''' stored value is exactly the typed text.
    ''' </summary>
    Private Function PrepareTextForValidData(ByVal sTmp As String) As String
        Try
            Return sTmp
        Catch
            Return sTmp
        End Try
    End Function

    ''' <summary>
    ''' Predicate for Array.FindIndex in the constructor: true for the template whose ID equals the
    ''' configured self-service color template.
    ''' </summary>
    Private Shared Function TemplateIndex(ByVal obj As Types.ColorTemplates) As Boolean
        If obj.ID = globalsettings.SelfServiceColorTemplate Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Picks the four theme colors after InitializeComponent. When SelfServiceDefaultColor is off,
    ''' the first template in lSelfColors whose ID matches the configured one supplies them, each
    ''' read as a packed ARGB integer; if none matches, FindIndex gives -1 and the fixed palette is
    ''' used, the same one chosen when default colors are on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If Not globalsettings.SelfServiceDefaultColor Then
            Dim iTemplate As Integer = Array.FindIndex(lSelfColors.ToArray(), AddressOf TemplateIndex)
            If iTemplate = -1 Then
                DarkColor = Color.FromArgb(18, 66, 166)
                MidColor = Color.FromArgb(90, 126, 220)
                LightColor = Color.FromArgb(150, 173, 233)
                TextColor = Color.FromArgb(255, 255, 255)
            Else
                DarkColor = Color.FromArgb(lSelfColors.Item(iTemplate).DarkColor)
                MidColor = Color.FromArgb(lSelfColors.Item(iTemplate).MidColor)
                LightColor = Color.FromArgb(lSelfColors.Item(iTemplate).LightColor)
                TextColor = Color.FromArgb(lSelfColors.Item(iTemplate).ForeColor)
            End If
        Else
            DarkColor = Color.FromArgb(18, 66, 166)
            MidColor = Color.FromArgb(90, 126, 220)
            LightColor = Color.FromArgb(150, 173, 233)
            TextColor = Color.FromArgb(255, 255, 255)
        End If
    End Sub

    ''' <summary>
    ''' Declared with Dim at class level, which in VB makes it a private field like the others.
    ''' </summary>
    Dim numberOfSizeChanges As Integer = 0

    Private cnt As Integer = 0

End Class
