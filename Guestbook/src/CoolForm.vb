' Builds a data-entry form at run time from the field definitions in fh.Fields and binds every
' created control to a new Entry record. The caller sets Company first and then calls SetupFields
' with a language key. SetupFields clears the panel, creates the Entry, and stacks one control per
' active, non-administration field from top to bottom. Combo boxes for employee fields are filled
' by ReLoadEmployees from the company's employee path. Obligatory text boxes share the form-level
' ErrorProvider, which Text_Validated uses to flag empty input.
Imports Guestbook.Types
Imports System.ComponentModel
Imports System.Globalization

Public Class CoolForm
 
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Exposed to the designer and serialized so a caption set at design time is kept.
    ''' </summary>
    <Browsable(True), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ' Forces a repaint, so any drawing that depends on Text is redone once the caption
            ' changes.
            Invalidate()
        End Set
    End Property

    Private m_Helptext As String
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property HelpText() As String
        Get
            Return m_Helptext
        End Get
        Set(ByVal value As String)
            m_Helptext = value
        End Set
    End Property

    Private m_Value As String
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property InputValue() As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            m_Value = value
        End Set
    End Property

    'Entry property
    Private myEntry As Entry
    ''' <summary>
    ''' Returns the Entry built by the last SetupFields call, which replaces whatever was assigned
    ''' here.
    ''' </summary>
    Public Property GetEntry() As Types.Entry
        Get
            Return myEntry
        End Get
        Set(ByVal value As Types.Entry)
            Me.myEntry = value
        End Set
    End Property

    ''' <summary>
    ''' Only the form reads this value, and SetupFields needs it to fill the entry's company fields.
    ''' </summary>
    Public WriteOnly Property Company() As Types.Company
        Set(ByVal id As Types.Company)
            m_Company = id
        End Set
    End Property

    Private m_Company As Company

    ''' <summary>
    ''' Returns True when every field was laid out. Any exception stops the layout at that field, so
    ''' controls added before it stay in the panel.
    ''' </summary>
    Public Function SetupFields(ByVal currentlanguage As String) As Boolean

        Try
            'clear control panel
            ControlPanel.Controls.Clear()

            ' create entry
            myEntry = New Entry()
            ' Each call starts a fresh Entry, so values typed into an earlier layout are not
            ' carried over.
            myEntry.VisitStatus = 1
            myEntry.RegDate = Now
            myEntry.InDate = Now
            myEntry.Id = Guid.NewGuid.ToString
            myEntry.Barcode = Barcodes.ReadBarcode
            'addCompany
            myEntry.VisitCompany = m_Company
            ' m_Company must be set before this call; if it is Nothing this throws, the catch
            ' below logs it and returns False, and the panel stays empty.
            myEntry.CompanyId = m_Company.ID

            Dim sr As Search = New Search

            ' Integer division is not used here, so the Double result is rounded on conversion. A
            ' panel 801 wide gives 400.5 - 150 = 250.5, which rounds to 250.
            Dim leftstart As Integer = (ControlPanel.Width / 2) - 150
            Dim f As Field
            ' Running vertical cursor. Each control is placed 10 (or 5) below it, and the cursor
            ' then moves to that control's bottom edge. Starting at 10, a first text box 30 high
            ' sits at Top 20 and moves the cursor to 50.
            Dim topstart As Integer = 10

            For i As Integer = 0 To fh.Fields.Count - 1
                f = fh.Fields.Item(i)
                ' Skips empty slots, fields not in use and administration-only fields. A field
                ' type not listed below adds no control, but it is still checked for search.
                If Not (f Is Nothing) AndAlso f.IsInUse AndAlso Not f.IsAdministration Then
                    Select Case f.FieldType
                        Case 0 'Textbox
                            'Create Cooltextbox
                            Dim CB As New CoolTextBox
                            With CB
                                .AutoSize = False
                                .Top = topstart + 10
                                .Left = leftstart
                                .LabelText = f.Name
                                ' The label caption is looked up in the field's text table through
                                ' the index that TextIndexAt returns for the language passed in.
                                .DefaultLabel.Text = f.Text(f.TextIndexAt(currentlanguage)).DefaultText
                                .FieldText.Text = f.Value  '''''' Value from DB.
                                .Visible = True
                                ' IIf returns Object, so its result is cast back to FontStyle.
                                ' Obligatory fields are drawn bold.
                                .Font = New Font("MS Sans Serif", 14, CType(IIf(f.IsObligatory, FontStyle.Bold, FontStyle.Regular), FontStyle), GraphicsUnit.Pixel)
                                'textbox  valid
                                If f.IsObligatory Then
                                    ' A new provider is created for each obligatory text box and
                                    ' stored in er, replacing the previous one. Text_Validated
                                    ' always reports through the one assigned last.
                                    er = New ErrorProvider
                                    er.BlinkRate = 1000
                                    er.BlinkStyle = ErrorBlinkStyle.AlwaysBlink
                                    er.SetIconAlignment(CB, ErrorIconAlignment.MiddleRight)
                                    er.SetIconPadding(CB, 2)
                                End If
                                If f.IsObligatory Then AddHandler .Validated, AddressOf Text_Validated
                                'end textbox valid
                                ControlPanel.Controls.Add(CB)
                                ' The binding target is the Entry property named "Value" plus the
                                ' field's store index. For example, StoreIndex 3 binds to Value3.
                                CB.FieldText.DataBindings.Add("Text", myEntry, "Value" & f.StoreIndex())
                                topstart = CB.Top + CB.Height
                            End With
                        Case 2 ' Date field (Dato)
                            Dim CNDPLabel As New Label
                            CNDPLabel.AutoSize = True
                            CNDPLabel.Top = topstart + 10
                            CNDPLabel.Left = 5
                            CNDPLabel.Text = f.Name
                            CNDPLabel.Visible = True
                            CNDPLabel.Font = New Font("MS Sans Serif", 12, CType(IIf(f.IsObligatory, FontStyle.Bold, FontStyle.Regular), FontStyle), GraphicsUnit.Pixel)
                            Dim CNDP As New DateTimePicker
                            CNDP.Top = topstart + 5
                            CNDP.Left = leftstart
                            CNDP.Visible = True
                            CNDP.Tag = f
                            CNDP.Width = 180
                            CNDP.Format = DateTimePickerFormat.Short
                            ControlPanel.Controls.Add(CNDPLabel)
                            ControlPanel.Controls.Add(CNDP)
                            Dim dtFormatInfo As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
                            ' Formatting is enabled and the source is written on every value
                            ' change, using the current culture's short date pattern with the
                            ' invariant format provider.
                            CNDP.DataBindings.Add("Value", myEntry, "Value" & f.StoreIndex(), True, DataSourceUpdateMode.OnPropertyChanged, Nothing, dtFormatInfo.ShortDatePattern, System.Globalization.DateTimeFormatInfo.InvariantInfo)
                            topstart = CNDP.Top + CNDP.Height
                        Case 3 ' Textarea field (Tekstboks)
                            ' Labels for date, text-area and closed text-area fields sit at the
                            ' left edge. Only the input control uses leftstart.
                            Dim LabelTBXt = New Label
                            LabelTBXt.Top = topstart + 10
                            LabelTBXt.Left = 5
                            LabelTBXt.Text = f.Name
                            LabelTBXt.Visible = True
                            LabelTBXt.Font = New Font("MS Sans Serif", 12, CType(IIf(f.IsObligatory, FontStyle.Bold, FontStyle.Regular), FontStyle), GraphicsUnit.Pixel)
                            Dim TextBoxt = New TextBox
                            TextBoxt.Top = topstart + 5
                            TextBoxt.Left = leftstart
                            TextBoxt.Multiline = True
                            TextBoxt.Height = 75
                            TextBoxt.Width = 180
                            TextBoxt.Visible = True
                            TextBoxt.Tag = f
                            ControlPanel.Controls.Add(LabelTBXt)
                            ControlPanel.Controls.Add(TextBoxt)
                            TextBoxt.DataBindings.Add("Text", myEntry, "Value" & f.StoreIndex())
                            topstart = TextBoxt.Top + TextBoxt.Height
                        Case 1 'Kombiliste
                            Dim CC As New CoolComboBox
                            With CC
                                .Top = topstart + 10
                                .Left = leftstart
                                .LabelText = f.Name
                                .Visible = True
                                .Font = New Font("MS Sans Serif", 14, CType(IIf(f.IsObligatory, FontStyle.Bold, FontStyle.Regular), FontStyle), GraphicsUnit.Pixel)
                                ' The field is kept in Tag because ReLoadEmployees finds this
                                ' combo by casting Tag to Field and comparing StoreIndex.
                                .Tag = f

                                ' The combo must be in the panel before ReLoadEmployees runs,
                                ' since that method searches the panel's controls.
                                ControlPanel.Controls.Add(CC)

                                If f.IsEmployee Then
                                    ' VisitCompany was assigned m_Company above, so both branches
                                    ' pass the same company unless the Entry changes it in
                                    ' between.
                                    If myEntry.VisitCompany.ID Is Nothing Then
                                        ReLoadEmployees(m_Company)

                                    Else
                                        ReLoadEmployees(myEntry.VisitCompany)

                                    End If
                                    ' Formatting is off and the source is updated on every
                                    ' property change, so the employee text reaches the Entry at
                                    ' once.
                                    CC.FieldCombo.DataBindings.Add("Text", myEntry, "Value" & f.StoreIndex(), False, DataSourceUpdateMode.OnPropertyChanged)
                                Else
                                    ' With ListMode 1 the options are built from the field's list
                                    ' file. Every other mode builds them with an empty source.
                                    If f.ListMode = 1 Then
                                        f.BuildOptions(f.ListFile, Nothing)
                                    Else
                                        f.BuildOptions("", Nothing)
                                    End If


                                    ' Handle it like a static list
                                    CC.FieldCombo.DataSource = Nothing
                                    ' The data source is set to Nothing first so the combo rebinds
                                    ' even if the same list is supplied. The options are wrapped
                                    ' in a synchronized ArrayList.
                                    CC.FieldCombo.DataSource = ArrayList.Synchronized(f.Options)
                                    CC.FieldCombo.DataBindings.Add("Text", myEntry, "Value" & f.StoreIndex())
                                End If
                                topstart = CC.Top + CC.Height
                            End With
                        Case 5 ' Closed Textarea (lukket tekstboks)
                            Dim LabelTBXc = New Label
                            LabelTBXc.Top = topstart + 10
                            LabelTBXc.Left = 5
                            LabelTBXc.Text = f.Name
                            LabelTBXc.Visible = True
                            LabelTBXc.Font = New Font("MS Sans Serif", 12, CType(IIf(f.IsObligatory, FontStyle.Bold, FontStyle.Regular), FontStyle), GraphicsUnit.Pixel)
                            Dim TextBoxc = New TextBox
                            TextBoxc.Top = topstart + 5
                            TextBoxc.Left = leftstart
                            TextBoxc.Multiline = True
                            TextBoxc.Height = 75
                            TextBoxc.Width = 180
                            TextBoxc.Visible = True
                            TextBoxc.Tag = f
                            ControlPanel.Controls.Add(LabelTBXc)
                            ControlPanel.Controls.Add(TextBoxc)
                            TextBoxc.DataBindings.Add("Text", myEntry, "Value" & f.StoreIndex())
                            topstart = TextBoxc.Top + TextBoxc.Height
                        ' Types 6 and 7 create no control, so they leave the vertical cursor
                        ' unchanged.
                        Case 6 ' Guest number (Antall gjester) (different than field name)
                        Case 7 ' Guest number (antall biler) (different than field name)
                    End Select
                    'add values for search
                    If f.IsSearchField Then
                        ' The Search object only receives these values. When there are several
                        ' search fields, the last one processed wins.
                        sr.Field = f.Name
                        sr.FieldMatchMode = My.Resources.STATIC_CBO_LIKE
                        sr.FieldValue = ""
                    End If
                End If

            Next
            Return True
        Catch ex As Exception
            HandleError(ex.Message, 0, "CoolForm:SetupFields()", 0, False)
        End Try
    End Function

    'here we need to select the right combobox (field) !

    Private Function ReLoadEmployees(ByVal c As Company) As Boolean

        'ok, for every Employee type field, rebuild options
        For Each f As Field In fh.Fields
            ' A Nothing company skips every field, and the method then returns False.
            If f.IsEmployee AndAlso c IsNot Nothing Then
                ' Options and the employee list are rebuilt from the company's employee path
                ' before the matching combo is looked up.
                f.BuildOptions(c.EmployeePath, c)
                'now set it
                Dim index As Integer = f.StoreIndex
                For Each ctl As Control In controlpanel.Controls()
                    ' Only CoolComboBox controls are tested, so the Tag cast only meets Field
                    ' objects set during SetupFields.
                    If ctl.GetType Is GetType(CoolComboBox) AndAlso DirectCast(ctl.Tag, Field).StoreIndex = index Then
                        'if we got employees, use it as datasource
                        If f.Employees.Count > 0 Then
                            DirectCast(ctl, CoolComboBox).Datasource = Nothing
                            DirectCast(ctl, CoolComboBox).Datasource = f.Employees
                            DirectCast(ctl, CoolComboBox).DisplayMember = ("Name")
                            DirectCast(ctl, CoolComboBox).ValueMember = ("ID")
                            'else use options
                        Else
                            ' The data source is cleared before the items are added by hand, so
                            ' the combo takes its list from Items instead of the old binding.
                            DirectCast(ctl, CoolComboBox).Datasource = Nothing
                            DirectCast(ctl, CoolComboBox).Items.Clear()
                            For Each s As String In f.Options
                                DirectCast(ctl, CoolComboBox).Items.Add(s)
                            Next
                        End If
                        ' Leaves the combo with no selection, so no employee is picked until the
                        ' user chooses one.
                        DirectCast(ctl, CoolComboBox).FieldCombo.SelectedIndex = -1

                        ' Stops at the first employee field whose combo is found, so one call
                        ' refreshes at most one combo.
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    Public Event Finished()
    ''' <summary>
    ''' Stays Nothing when the layout has no obligatory text box, and Text_Validated then does
    ''' nothing.
    ''' </summary>
    Dim er As ErrorProvider

    ''' <summary>
    ''' Handles Validated for obligatory CoolTextBox controls only, so sender can be cast directly.
    ''' </summary>
    Private Sub Text_Validated(ByVal sender As Object, ByVal e As EventArgs)
        If er Is Nothing Then Exit Sub
        If DirectCast(sender, Guestbook.CoolTextBox).FieldText.Text.Length > 0 Then
            ' An empty message clears the error icon beside the inner text field. Any non-empty
            ' text counts as filled, including whitespace.
            er.SetError(DirectCast(sender, CoolTextBox).FieldText, "")
        Else
            er.SetError(DirectCast(sender, CoolTextBox).FieldText, "Error!")
        End If
    End Sub
End Class
