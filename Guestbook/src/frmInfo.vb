' Runs a full-screen information display that shows a heading, help text and info messages loaded
' through DataAccess.InfoDAC, and lets visitors check in or out by barcode. Some messages are
' filled in once per visitor through Tools.MakeMessage. The constructor applies a colour template,
' and Load checks the licence, sizes the top panel and then starts one of two exclusive modes: a
' scroll timer that moves one tall label holding every message upward, or a rotation timer that
' shows one message per tick. The rotation keeps its place across ticks in shared fields: the
' message list, the visitor holder and the counters iTmr and iEntry. UpdateStatus pauses the
' running mode to show a single text and starts a one-shot timer whose tick resumes the mode
' chosen by the InfoScroll setting, while a barcode timer hands the scanned code to
' HandleBarcodeInput, which finds the visitor, saves the status change, sends alerts and plays a
' sound.
Option Strict On
Option Explicit On

Imports System.Text
Imports System.Threading
Imports Guestbook.Data
Imports System.Threading.Thread
Imports Guestbook.Types
Imports Guestbook.Data.Bind
Imports Guestbook.Collections
Imports Guestbook.Types.Field.FielTypeEnum
Imports LANBETEC.SmsService
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Net.Sockets
Imports LANBETEC.Guestbook.Utilities
Imports System.Windows.Forms.VisualStyles

Public Class frmInfo

    Private searchString As String = ""
    Private bUseImage As Boolean

    ''' <summary>
    ''' Starts from the global startup language; Info_Load sets both this field and the global
    ''' setting to "no" when the setting is empty.
    ''' </summary>
    Dim lng As String = globalsettings.SelfServiceStartupLng

    Private iMessageDisplayTime As Integer

    ''' <summary>
    ''' Paints the top panel and the bottom band. SetColor assigns it from the constructor, so the
    ''' controls must already exist when the setter runs.
    ''' </summary>
    Public Property DarkColor As Color
        Set(ByVal value As System.Drawing.Color)
            _DarkColor = value
            pnlTop.BackColor = value
            hbbBottom.BackColor = value
        End Set
        Get
            Return _DarkColor
        End Get
    End Property
    Private _DarkColor As Color

    ''' <summary>
    ''' Used as the form and main panel background and as the text colour of the bottom band and its
    ''' two labels. lblInfo is made transparent so the message text sits directly on this colour or
    ''' on a background image.
    ''' </summary>
    Public Property MidColor As Color
        Set(ByVal value As System.Drawing.Color)
            _MidColor = value
            Me.BackColor = value
            pnlMain.BackColor = value
            hbbBottom.ForeColor = value
            lblCopyRight.ForeColor = value
            lblLink.ForeColor = value
            lblInfo.BackColor = Color.Transparent
        End Set
        Get
            Return _MidColor
        End Get
    End Property
    Private _MidColor As Color

    ''' <summary>
    ''' Only stored: the shown code sets it in SetColor but applies it to no control.
    ''' </summary>
    Public Property LightColor As Color
        Set(ByVal value As System.Drawing.Color)
            _LightColor = value
        End Set
        Get
            Return _LightColor
        End Get
    End Property
    Private _LightColor As Color

    ''' <summary>
    ''' Applied to the heading, instruction and message labels, so all displayed text shares one
    ''' template colour.
    ''' </summary>
    Public Property TextColor As Color
        Set(ByVal value As System.Drawing.Color)
            _TextColor = value


            lblWelcomeText.ForeColor = value
            lblInstructionText.ForeColor = value
            lblInfo.ForeColor = value
        End Set
        Get
            Return _TextColor
        End Get
    End Property
    Private _TextColor As Color

    ' When background image is present only the label is used
    ' and stretched to fill the entire form, that is the 
    ' background image is displayed behind the label text
    Protected Overrides Sub OnBackgroundImageChanged(ByVal e As System.EventArgs)
        ' The base call comes first so any BackgroundImageChanged handlers still run before the
        ' layout below is switched.
        MyBase.OnBackgroundImageChanged(e)

        ' Change colors to default unless it is set
        ' to use templates
        If Me.BackgroundImage Is Nothing Then
            ' No image: restore the solid template colours held by the properties and show the top
            ' panel again.
            hbbBottom.BackColor = Me.DarkColor
            Me.BackColor = Me.MidColor
            pnlTop.BackColor = Me.DarkColor
            pnlTop.Visible = True
        Else
            ' With an image the band and main panel turn transparent so the stretched picture
            ' shows through everywhere, and the top panel is hidden because it would cover the
            ' image.
            Me.BackgroundImageLayout = ImageLayout.Stretch
            hbbBottom.BackColor = Color.Transparent
            pnlMain.BackColor = Color.Transparent
            pnlTop.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' iSizeMode picks the layout: 0 to 4 map to PictureBox size modes for the top picture, 1 and
    ''' -1 both mean stretch, and 5 puts the file behind the whole form instead. Any other number
    ''' (for example 6) matches no Case, so the picture box keeps its current SizeMode but still
    ''' receives the image, because only 5 skips the block below.
    ''' </summary>
    Public Sub UseImage(ByVal bVisible As Boolean, ByVal sFilepath As String, Optional ByVal iSizeMode As Integer = 1)
        If bVisible Then

            ' Looks like Windows sets the SizeMode property to either Normal = 0 or Zoom = 4 in the designer regardless.
            ' I hope to set it properly by code
            If IO.File.Exists(sFilepath) Then
                Select Case iSizeMode
                    Case 0
                        CoolTopPictureBox.SizeMode = PictureBoxSizeMode.Normal
                    Case 1, -1
                        CoolTopPictureBox.SizeMode = PictureBoxSizeMode.StretchImage
                    Case 2
                        CoolTopPictureBox.SizeMode = PictureBoxSizeMode.AutoSize
                    Case 3
                        CoolTopPictureBox.SizeMode = PictureBoxSizeMode.CenterImage
                    Case 4
                        CoolTopPictureBox.SizeMode = PictureBoxSizeMode.Zoom
                    Case 5
                        ' Assigning BackgroundImage raises OnBackgroundImageChanged, which makes
                        ' the band and panel transparent and hides the top panel.
                        Me.BackgroundImage = Image.FromFile(sFilepath)
                End Select

                If iSizeMode <> 5 Then

                    ' Clearing the background image first restores the solid colours through
                    ' OnBackgroundImageChanged, then the picture takes the place of the two text
                    ' labels.
                    Me.BackgroundImage = Nothing
                    CoolTopPictureBox.Visible = True
                    CoolTopPictureBox.Image = Image.FromFile(sFilepath)
                    CoolTopPictureBox.Refresh()

                    lblWelcomeText.Visible = False
                    lblInstructionText.Visible = False

                End If

            Else
                ' A missing file falls back to the text heading and help text from settings, so
                ' the top area never stays empty.
                Me.BackgroundImage = Nothing
                lblWelcomeText.Visible = True
                lblInstructionText.Visible = True
                CoolTopPictureBox.Visible = False

                lblWelcomeText.Text = My.Settings.InfoHeading
                lblInstructionText.Text = My.Settings.InfoHelpText
            End If

        Else

            ' Background image overrides Color unless it is a 5:Stretch image
            Me.BackgroundImage = Nothing
            ' Colours are set here directly as well, because clearing an image that is already
            ' Nothing does not raise OnBackgroundImageChanged.
            hbbBottom.BackColor = Me.DarkColor
            Me.BackColor = Me.MidColor
            pnlTop.BackColor = Me.DarkColor

            lblWelcomeText.Visible = True
            lblInstructionText.Visible = True
            CoolTopPictureBox.Visible = False
            pnlTop.Visible = True

            lblWelcomeText.Text = My.Settings.InfoHeading
            lblInstructionText.Text = My.Settings.InfoHelpText
        End If
    End Sub

    ''' <summary>
    ''' Same signature as UpdateStatus, so the method can marshal a call to itself onto the form's
    ''' thread.
    ''' </summary>
    Public Delegate Sub UpdateStatusDelegate(ByVal wtxt As String, ByVal txt As String, ByVal en As Entry)
    ''' <summary>
    ''' Shows one text in lblInfo while rotation or scrolling is paused. The en argument is accepted
    ''' but not read. Because of the ElseIf, at most one of the two display timers is stopped: if
    ''' the message timer is running, the scroll timer is not checked.
    ''' </summary>
    Public Sub UpdateStatus(ByVal wtxt As String, ByVal txt As String, ByVal en As Entry)
        Try
            If tmrInfoMessage.Enabled Then
                tmrInfoMessage.Stop()
            ElseIf tmrScroll.Enabled Then
                tmrScroll.Stop()
            End If

            ' Label changes must happen on the UI thread; from another thread the same arguments
            ' are re-sent through Invoke.
            If Me.InvokeRequired Then
                Dim d As New UpdateStatusDelegate(AddressOf UpdateStatus)
                Me.Invoke(d, New Object() {wtxt, txt, en})
            Else
                lblWelcomeText.Text = My.Settings.InfoHeading
                lblInstructionText.Text = My.Settings.InfoHelpText

                lblInfo.Text = txt

            End If
            ' InfoInterval is read as seconds, so 2.5 gives 2500 ms; 0 is treated as unset and
            ' gives 5 seconds.
            If My.Settings.InfoInterval = 0 Then
                tmrPeronalMessage.Interval = 5000
            Else
                tmrPeronalMessage.Interval = CInt(My.Settings.InfoInterval * New Decimal(1000))
            End If

            ' The one-shot tick of this timer restarts the paused mode, so the text stays up for
            ' exactly one interval.
            tmrPeronalMessage.Start()

        Catch ex As Exception
            Call HandleError(ex.Message, 0, "Info.UpdateStatus()")
        End Try

    End Sub

    ''' <summary>
    ''' Stops every timer so no Tick handler touches the form's controls while it closes.
    ''' </summary>
    Private Sub Info_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If tmrInfoMessage.Enabled Then
            tmrInfoMessage.Stop()
        End If

        If tmrScroll.Enabled Then
            tmrScroll.Stop()
        End If

        If tmrPeronalMessage.Enabled Then
            tmrPeronalMessage.Stop()
        End If

        If tmrInfoBarcode.Enabled Then
            tmrInfoBarcode.Stop()
        End If

    End Sub

    ''' <summary>
    ''' The shared key handler sees every key first; only Escape closes this form.
    ''' </summary>
    Private Sub frmInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Check for registered keypress
        Call frmext.HandleKeyDown(sender, e)

        If e.KeyCode = Keys.Escape Then

            ' The main window's button is reset to "Start Info" so it matches the closed state of
            ' this form.
            MDIMain.btnInfo.Text = "Start Info"
            Close()
        End If

    End Sub


    ''' <summary>
    ''' Licence object loaded in Info_Load, or on first use in HandleBarcodeInput. It is cast to
    ''' License to read HasBarcode, HasSMS and Company.
    ''' </summary>
    Dim lk As LANBETEC.Guestbook.Utilities.LicenceKey

    Protected Friend sPassword As String

    Private Sub Info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lk = New LANBETEC.Guestbook.Utilities.LicenceKey
        lk = DataAccess.LicenseDAC.GetLicense
        ' When ValidateKey on the loaded object throws, validation is retried through the License
        ' type; an exception from that retry is not caught here.
        If lk Is Nothing = False Then
            Try
                lk.ValidateKey()
            Catch ex As Exception
                CType(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey()
            End Try
        End If

        ' A String compared with = Nothing in VB is also true for "", so an empty setting defaults
        ' to "no" as well.
        If globalsettings.SelfServiceStartupLng = Nothing Then
            globalsettings.SelfServiceStartupLng = "no"
            lng = "no"
        End If

        ' The top panel takes 27% of the working-area height; for 1040 px that is 28080 / 100 =
        ' 280.8, which CInt rounds to 281. pnlMain_Paint uses the same formula to place its top
        ' marks.
        pnlTop.Height = CInt((My.Computer.Screen.WorkingArea.Height * 27) / 100)

        ' InfoImgAlign doubles as the UseImage mode, so the value 5 makes the image a full-form
        ' background.
        UseImage(True, My.Settings.InfoImgFile, My.Settings.InfoImgAlign)

        ' The modes are exclusive. Scrolling moves the label 1 px every 15 ms (about 67 px per
        ' second); otherwise the rotation timer shows one message per interval.
        If My.Settings.InfoScroll = True Then
            MakeScrollingText()
            tmrScroll.Interval = 15
            tmrScroll.Start()


        Else
            ' Same interval rule as UpdateStatus: seconds times 1000, with 0 becoming 5000 ms.
            If My.Settings.InfoInterval = 0 Then
                tmrInfoMessage.Interval = 5000
            Else
                tmrInfoMessage.Interval = CInt(My.Settings.InfoInterval * New Decimal(1000))
            End If

            tmrInfoMessage.Start()

        End If


    End Sub

    ''' <summary>
    ''' Predicate for Array.FindIndex. It is Shared so it can be passed with AddressOf and needs no
    ''' instance; it matches the template whose ID equals the configured info template.
    ''' </summary>
    Private Shared Function TemplateIndex(ByVal obj As ColorTemplates) As Boolean
        If obj.ID = globalsettings.InfoTemplate Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Applies colours through the four properties, so every setter also repaints its controls.
    ''' </summary>
    Private Sub SetColor()
        ' Set Colors to default values if the use default colors is set
        ' or if the color template id could not be selected
        If globalsettings.InfoDefaultColor = False Then

            ' FindIndex returns -1 when no stored template has the configured ID, which selects
            ' the built-in palette below.
            Dim iTemplate As Integer = System.Array.FindIndex(Of ColorTemplates)(lSelfColors.ToArray, AddressOf TemplateIndex)

            Select Case iTemplate
                Case Is = -1
                    Me.DarkColor = Color.FromArgb(18, 66, 166)
                    Me.MidColor = Color.FromArgb(90, 126, 220)
                    Me.LightColor = Color.FromArgb(150, 173, 233)
                    Me.TextColor = Color.FromArgb(255, 255, 255)

                Case Else
                    ' The template holds packed ARGB integers, which Color.FromArgb(Int32)
                    ' unpacks.
                    Me.DarkColor = Color.FromArgb(lSelfColors(iTemplate).DarkColor)
                    Me.MidColor = Color.FromArgb(lSelfColors(iTemplate).MidColor)
                    Me.LightColor = Color.FromArgb(lSelfColors(iTemplate).LightColor)
                    Me.TextColor = Color.FromArgb(lSelfColors(iTemplate).ForeColor)
            End Select

        Else
            ' InfoDefaultColor set: the built-in palette is used, identical to the no-match case
            ' above.
            Me.DarkColor = Color.FromArgb(18, 66, 166)
            Me.MidColor = Color.FromArgb(90, 126, 220)
            Me.LightColor = Color.FromArgb(150, 173, 233)
            Me.TextColor = Color.FromArgb(255, 255, 255)
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent has to run before SetColor, because the colour setters write to designer
    ''' controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        SetColor()
    End Sub

    ''' <summary>
    ''' Messages of the current rotation cycle; iTmr indexes it.
    ''' </summary>
    Private l As New List(Of Info)
    ''' <summary>
    ''' Visitors for list messages. LoadEntries(0) is used for PreListInfo and LoadEntries(1) for
    ''' InListInfo, and MakeScrollingText reloads the same holder.
    ''' </summary>
    Private entryH As New EntryHolder
    Private entryInH As New EntryHolder

    Private myEntry As Entry
    Private WithEvents oCurrentFieldManager As CurrencyManager
    Private WithEvents oCurrentEmployeeManager As CurrencyManager
    Private WithEvents oCurrencyManager As CurrencyManager
    Private WithEvents oEntry As Entry
    Private WithEvents oEmployee As Employee

    Private oBinder As DataSourceBinder

    Private dt As DataTable

    ''' <summary>
    ''' Reused buffer that MakeScrollingText clears before every build.
    ''' </summary>
    Private scrollingText As New StringBuilder


    ''' <summary>
    ''' iTmr is the index of the message being shown and iEntry the visitor inside a list message;
    ''' both persist between ticks. The tick reloads messages and visitors whenever iLoadFields is
    ''' 0.
    ''' </summary>
    Private iTmr As Integer = 0
    Private iEntry As Integer = 0
    ''' <summary>
    ''' Set by the two-argument DisplayInfo when a visitor's own field text was shown, and reset at
    ''' its end so the next call starts from False.
    ''' </summary>
    Private bFromField As Boolean = False
    Private iLoadFields As Integer = 0

    ''' <summary>
    ''' Shows one message per tick. For a list message it shows the visitor at iEntry, then lowers
    ''' iTmr by one so the +1 at the end keeps it on the same message while iEntry advances. Example
    ''' with A (pre-list, two visitors), B and C (public): tick 1 shows A for visitor 0, tick 2 A
    ''' for visitor 1, tick 3 B, and tick 4 C, which sets iTmr to -1 so the next tick starts at 0.
    ''' </summary>
    Private Sub tmrMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInfoMessage.Tick

        Try

            If iLoadFields = 0 Then
                ' The lists are cleared before reloading, so a message type that loads no visitors
                ' leaves the holder empty.
                l.Clear()
                entryH.Entries.Clear()
                entryH.EntryList.Clear()

                l = DataAccess.InfoDAC.Load(Info.InfoType.None)

                If l.Count > 0 Then
                    ' The type of the message at the current index decides which visitor list is
                    ' loaded; public or None messages load none.
                    If l(iTmr).Type = Info.InfoType.PreListInfo Then
                        entryH.LoadEntries(0)
                    ElseIf l(iTmr).Type = Info.InfoType.InListInfo Then
                        entryH.LoadEntries(1)
                    End If
                End If
            End If

            If l.Count > 0 Then

                If iTmr < l.Count - 1 Then

                    ' Redraw is locked while labels change; UnlockWindow runs after both branches
                    ' and in the Catch, so an exception does not leave the window locked.
                    Tools.LockWindow(CInt(Me.Handle))

                    ' A list message with no visitors shows nothing, and the final +1 moves
                    ' straight on to the next message.
                    If l(iTmr).Type = Info.InfoType.PreListInfo Then
                        If entryH.Entries.Count > 0 Then

                            ' Until the last visitor, the same message stays current; on the last
                            ' visitor iEntry returns to 0 and rotation moves on.
                            If iEntry < entryH.Entries.Count - 1 Then
                                DisplayInfo(iTmr, iEntry)
                                iTmr = iTmr - 1
                                iEntry = iEntry + 1

                            Else
                                DisplayInfo(iTmr, iEntry)
                                iEntry = 0

                                If iTmr = l.Count - 1 Then
                                    iTmr = 0

                                    If l(iTmr).Type = Info.InfoType.PreListInfo Then
                                        DisplayInfo(iTmr, iEntry)
                                        iTmr = iTmr - 1
                                        iEntry = iEntry + 1
                                    Else
                                        DisplayInfo(iTmr)
                                    End If

                                    iLoadFields = 0

                                    If My.Settings.InfoImgFile <> "" Then
                                        If My.Settings.InfoImgAlign = 5 Then
                                            SetColor()
                                        End If

                                    End If

                                End If


                            End If
                        End If

                    ElseIf l(iTmr).Type = Info.InfoType.InListInfo Then
                        ' Same stepping as the pre-list branch, but against the in-list visitors.
                        If entryH.Entries.Count > 0 Then

                            If iEntry < entryH.Entries.Count - 1 Then
                                DisplayInfo(iTmr, iEntry)
                                iTmr = iTmr - 1
                                iEntry = iEntry + 1

                            Else
                                DisplayInfo(iTmr, iEntry)
                                iEntry = 0

                                If iTmr = l.Count - 1 Then
                                    iTmr = 0

                                    If l(iTmr).Type = Info.InfoType.InListInfo Then
                                        DisplayInfo(iTmr, iEntry)
                                        iTmr = iTmr - 1
                                        iEntry = iEntry + 1
                                    Else
                                        DisplayInfo(iTmr)
                                    End If

                                    iLoadFields = 0

                                    If My.Settings.InfoImgFile <> "" Then
                                        If My.Settings.InfoImgAlign = 5 Then
                                            SetColor()
                                        End If
                                    End If


                                End If


                            End If
                        End If

                    ElseIf l(iTmr).Type = Info.InfoType.PublicInfo Then
                        ' Public messages are shown as stored, with no visitor data.
                        DisplayInfo(iTmr)

                    ElseIf l(iTmr).Type = Info.InfoType.None Then

                    End If
                Else
                    ' The last message resets the reload flag, and the entry counter once all its
                    ' visitors are shown, so the next cycle starts over from freshly loaded data.
                    iLoadFields = 0

                    ' The last message in the list is handled here; a list message still steps
                    ' through its visitors one per tick.
                    If l(iTmr).Type = Info.InfoType.PreListInfo Or l(iTmr).Type = Info.InfoType.InListInfo Then
                        DisplayInfo(iTmr, iEntry)
                        iEntry = iEntry + 1
                    Else
                        DisplayInfo(iTmr)
                    End If

                    ' While visitors remain, iTmr is held on the last message. Otherwise -1 plus
                    ' the final +1 wraps rotation to index 0, and a public last message always
                    ' wraps because iEntry stays 0.
                    If iEntry > 0 AndAlso iEntry < entryH.Entries.Count Then
                        iTmr = iTmr - 1
                    Else
                        iEntry = 0

                        If My.Settings.InfoImgFile <> "" Then
                            If My.Settings.InfoImgAlign = 5 Then
                                ' SetColor gives the band and main panel solid colours through the
                                ' DarkColor and MidColor setters, so both are made transparent
                                ' again to keep the mode-5 background image visible.
                                SetColor()
                                hbbBottom.BackColor = Color.Transparent
                                pnlMain.BackColor = Color.Transparent
                            End If
                        End If

                        iTmr = -1
                    End If
                End If

                Tools.UnlockWindow()
                iTmr = iTmr + 1
            End If

        Catch ex As Exception
            ' Errors are reported and the timer keeps running, so the next tick tries again from
            ' the same counters.
            Tools.UnlockWindow()
            Call HandleError(ex.Message, 0, "Info()", 1)
        End Try

    End Sub

    ''' <summary>
    ''' Plain message, without visitor data. Heading and help text are re-applied from settings on
    ''' every call, and exceptions are rethrown to the caller's handler.
    ''' </summary>
    Private Sub DisplayInfo(ByVal tmrCnt As Integer)
        Try
            Dim oInfo As Info = l(tmrCnt)

            lblWelcomeText.Text = My.Settings.InfoHeading
            lblInstructionText.Text = My.Settings.InfoHelpText
            lblInfo.Text = oInfo.Message
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Looks for the first input_text field of fh.Fields and reads that field's value from the
    ''' visitor entry. Only this first text field counts, because both paths leave the loop. A
    ''' non-empty value replaces the info message; an empty one falls back to the message text.
    ''' </summary>
    Private Sub DisplayInfo(ByVal tmrCnt As Integer, ByVal entryCnt As Integer)
        Try
            Dim oInfo As Info = l(tmrCnt)

            For Each oField As Field In fh.Fields
                If oField.FieldType = FieType.input_text Then
                    Dim bind As New BindingContext
                    ' The property name is built from the store index, so StoreIndex 3 binds the
                    ' entry's "Value3" property; a new BindingContext is created for each lookup.
                    Dim cm As PropertyManager = CType(bind.Item(entryH.EntryList.Item(entryCnt), "Value" & oField.StoreIndex), PropertyManager)

                    ' The number after "Value" is the mapped database column ("StoreIndex")

                    If CType(cm.Current, String) = "" Then
                        Exit For
                    End If

                    ' Marks that the visitor's own text was shown, so the fallback below is
                    ' skipped.
                    bFromField = True

                    lblWelcomeText.Text = My.Settings.InfoHeading
                    lblInstructionText.Text = My.Settings.InfoHelpText
                    lblInfo.Text = Tools.MakeMessage(CStr(cm.Current), entryH.EntryList.Item(entryCnt))

                    Exit For
                End If
            Next

            ' The message text is still passed through MakeMessage with the same visitor, so its
            ' placeholders are filled per visitor.
            If bFromField = False Then
                lblWelcomeText.Text = My.Settings.InfoHeading
                lblInstructionText.Text = My.Settings.InfoHelpText
                lblInfo.Text = Tools.MakeMessage(oInfo.Message, entryH.EntryList.Item(entryCnt))
            End If

            bFromField = False

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub tmrBarcode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInfoBarcode.Tick

        ' Disabled first, so each start of this timer handles the recorded barcode exactly once;
        ' the Boolean result is not used here.
        tmrInfoBarcode.Enabled = False

        'Call handle input
        HandleBarcodeInput(barcodeSelfService.sRecordedBarcode)

    End Sub

    ''' <summary>
    ''' One-shot end of a personal message. It resumes scrolling or rotation according to InfoScroll
    ''' and then stops itself.
    ''' </summary>
    Private Sub tmrPeronalMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPeronalMessage.Tick
        tmrPeronalMessage.Enabled = True

        If My.Settings.InfoScroll = True Then
            tmrScroll.Start()
        Else
            tmrInfoMessage.Start()
        End If

        tmrPeronalMessage.Stop()

    End Sub

    Private Sub Scroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrScroll.Tick

        ' Each tick moves the label up 1 px.
        lblInfo.Top = lblInfo.Top - 1

        ' Wraps once the label's bottom edge rises above the top panel's height. With Height 600
        ' and pnlTop 281, the test is Top < -319, so it wraps when Top + 600 falls below 281.
        If lblInfo.Top < -lblInfo.Height + pnlTop.Height Then
            lblInfo.Top = hbbBottom.Top
        End If

    End Sub

    ''' <summary>
    ''' Puts every info message in lblInfo, a list message once for each visitor of its list, and
    ''' starts the label at the top of the bottom band for Scroll_Tick to move up.
    ''' </summary>
    Private Sub MakeScrollingText()
        Try
            scrollingText.Clear()
            For Each oInfo As Info In DataAccess.InfoDAC.Load(Info.InfoType.None)
                If oInfo.Type = Info.InfoType.PreListInfo Or oInfo.Type = Info.InfoType.InListInfo Then
                    ' The holder is reloaded for each list message, so every message uses the
                    ' visitor list of its own type.
                    entryH.LoadEntries(If(oInfo.Type = Info.InfoType.PreListInfo, 0, 1))
                    For Each en As Entry In entryH.EntryList
                        scrollingText.AppendLine(Tools.MakeMessage(oInfo.Message, en))
                    Next
                Else
                    scrollingText.AppendLine(oInfo.Message)
                End If
            Next
            lblInfo.Text = scrollingText.ToString
            ' Starts at the same position Scroll_Tick wraps back to, so the first pass matches
            ' every later one.
            lblInfo.Top = hbbBottom.Top
        Catch ex As Exception
            Call HandleError(ex.Message, 0, "Info.MakeScrollingText()", 1)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after a completed action and also when the barcode matches no visitor. It
    ''' returns False when barcodes are not licensed (the default value on Exit Function), when a
    ''' save fails, or when an exception is caught.
    ''' </summary>
    Public Function HandleBarcodeInput(ByVal sBarCode As String) As Boolean

        Try

            ' Called before Info_Load has set the licence, it loads and validates the licence the
            ' same way.
            If lk Is Nothing Then
                lk = New LANBETEC.Guestbook.Utilities.LicenceKey
                lk = DataAccess.LicenseDAC.GetLicense
                If lk Is Nothing = False Then
                    Try
                        lk.ValidateKey()
                    Catch ex As Exception
                        CType(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey()
                    End Try
                End If

            End If
            If CType(lk, LANBETEC.Guestbook.Utilities.License).HasBarcode = False Then
                ' Select Case True runs the first setting that is True, so the system sound wins
                ' over the user sound file, and a user file plays only if it exists. All error and
                ' success sounds below follow this pattern.
                Select Case True
                    Case My.Settings.BarcodeSystemSound
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                    Case My.Settings.BarcodeUserSound
                        If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                            My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                        End If
                End Select
                ' Error sound plus a message box; no lookup or save happens without the barcode
                ' feature.
                MsgBox(PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED), MsgBoxStyle.Information)
                Exit Function
            End If
            Dim c As New Collection
            ' A VB Collection is 1-based, so Item(1) below is the first match.
            c = inH.SearchForBarcode(sBarCode)

            If c.Count < 1 Then
                Select Case True
                    Case My.Settings.BarcodeSystemSound
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                    Case My.Settings.BarcodeUserSound
                        If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                            My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                        End If
                End Select
                HandleBarcodeInput = True
                Exit Function
            End If


            ' A first item of Nothing is treated like no match.
            If c.Item(1) Is Nothing Then
                Select Case True
                    Case My.Settings.BarcodeSystemSound
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                    Case My.Settings.BarcodeUserSound
                        If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                            My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                        End If
                End Select
                HandleBarcodeInput = True
                Exit Function
            End If

            ' Only the first match is used even if the search returns more.
            Dim myEntry As Entry = DirectCast(c.Item(1), Entry)
            Dim barcodeAction As String = ""

            'These three are also done in the info
            Select Case CStr(myEntry.VisitStatus)
                ' The visit status picks an action code as a string, which the next Select
                ' compares with the BARCODE_ACTION constants; a status not listed leaves the code
                ' empty.
                Case CStr(Entry.entrystatus.CheckedIn)
                    barcodeAction = CStr(barcodeActions.SelfCheckIn)
                Case CStr(Entry.entrystatus.CheckedOut) 'Self check-out
                    barcodeAction = CStr(barcodeActions.SelfCheckOut)


                Case CStr(Entry.entrystatus.Registered)
                    barcodeAction = CStr(barcodeActions.SelfPreChecked)
            End Select

            'Handle input
            Dim lCheckInID As New List(Of String)
            Dim lCheckOutID As New List(Of String)

            Dim oEntry As New Entry

            Select Case barcodeAction
                Case CStr(BARCODE_ACTION_CHECKIN) 'SelfCheckIn
                    ' A registered visitor is checked in on its existing record; any other status
                    ' gets a new visit through CopyToNewVisit with RegDate set to now. Both clear
                    ' OutDate to Date.MinValue.
                    If myEntry.VisitStatus = Entry.entrystatus.Registered Then
                        myEntry.CopyTo(oEntry)
                        oEntry.VisitStatus = Entry.entrystatus.CheckedIn
                        oEntry.InDate = Now()
                        oEntry.OutDate = Date.MinValue


                        'Does not add visit ID
                        lCheckInID.Add(oEntry.Id)
                    Else


                        myEntry.CopyToNewVisit(oEntry)
                        oEntry.VisitStatus = Entry.entrystatus.CheckedIn
                        oEntry.InDate = Now()
                        oEntry.OutDate = Date.MinValue

                        oEntry.RegDate = Now()


                        'Does not add visit ID
                        lCheckInID.Add(oEntry.Id)
                    End If

                    'save - same action changed for checked out
                    If Not DataAccess.VisitsDAC.SaveEntry(oEntry) Then
                        Select Case True
                            Case My.Settings.BarcodeSystemSound
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                            Case My.Settings.BarcodeUserSound
                                If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                                    My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                                End If
                        End Select
                        Return False
                    End If
                    ' Each alert thread is joined at once, so the mail and SMS alerts run one
                    ' after the other and the scan waits for both. SMS needs the licence's HasSMS,
                    ' and exceptions here are ignored because the check-in is already saved.
                    Try
                        Dim am As New AlertProc(oEntry)
                        Dim checkinthreadMail As Thread = New Thread(AddressOf am.DoMailAlertsOnCheckIn)
                        checkinthreadMail.Start()
                        checkinthreadMail.Join()

                        If CType(lk, LANBETEC.Guestbook.Utilities.License).HasSMS Then
                            Dim checkinthreadSMS As Thread = New Thread(AddressOf am.DoSMSAlertsOnCheckIn)
                            checkinthreadSMS.Start()
                            checkinthreadSMS.Join()
                        End If

                    Catch ex As Exception
                        'Ommit
                    End Try


                Case CStr(BARCODE_ACTION_CHECKOUT) 'Self checkOut
                    ' Check-out changes the state of the existing record by id instead of saving a
                    ' copy.
                    lCheckOutID.Add(myEntry.Id)

                    If Not DataAccess.VisitsDAC.ChangeCheckState(lCheckOutID, Entry.entrystatus.CheckedOut) Then
                        Select Case True
                            Case My.Settings.BarcodeSystemSound
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                            Case My.Settings.BarcodeUserSound
                                If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                                    My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                                End If
                        End Select
                        Return False
                    End If

                ' No data change, but the success sound below still plays.
                Case CStr(barcodeActions.EmployeeActive)
                    'Do not do anything

                Case CStr(BARCODE_ACTION_CHECKINAGAIN)
                    'do four in one
                    'CHECKIN: (Ei sjekket inn og ny pågår og NB Gjelder ikke for forhåndsregistrerte)
                    myEntry.CopyToNewVisit(oEntry)
                    ' Always a new visit, as in the non-registered check-in case.
                    oEntry.VisitStatus = Entry.entrystatus.CheckedIn
                    oEntry.InDate = Now()
                    oEntry.OutDate = Date.MinValue
                    oEntry.RegDate = Now()
                    lCheckInID.Add(oEntry.Id)

                    'save - same action changed for checked out
                    If Not DataAccess.VisitsDAC.SaveEntry(oEntry) Then
                        Select Case True
                            Case My.Settings.BarcodeSystemSound
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                            Case My.Settings.BarcodeUserSound
                                If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                                    My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                                End If
                        End Select
                        Return False
                    End If

                    'Do alerts
                    Try
                        ' for safety
                        Dim am As New AlertProc(oEntry)
                        Dim checkinthreadMail As Thread = New Thread(AddressOf am.DoMailAlertsOnCheckIn)
                        checkinthreadMail.Start()
                        checkinthreadMail.Join()
                        If CType(lk, LANBETEC.Guestbook.Utilities.License).HasSMS Then
                            Dim checkinthreadSMS As Thread = New Thread(AddressOf am.DoSMSAlertsOnCheckIn)
                            checkinthreadSMS.Start()
                            checkinthreadSMS.Join()
                        End If
                    Catch ex As Exception
                        ' Unlike the first check-in path, an alert failure here is reported in a
                        ' message box; the saved visit stays.
                        MsgBox(PMSG(My.Resources.ERR_UNKNOWN_IN, "DoFinish()") & ":" & Environment.NewLine & ex.Message)
                    End Try

                Case Else
            End Select

            ' Success sound: a system Beep, or the user's OK sound file if it exists.
            Select Case True
                Case My.Settings.BarcodeSystemSound
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                Case My.Settings.BarcodeUserSound
                    If System.IO.File.Exists(My.Settings.BarcodeSoundOk) Then
                        My.Computer.Audio.Play(My.Settings.BarcodeSoundOk)
                    End If
            End Select
            Return True

        Catch ex As SqlClient.SqlException
            Select Case True
                Case My.Settings.BarcodeSystemSound
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                Case My.Settings.BarcodeUserSound
                    If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                        My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                    End If
            End Select
            ' SQL errors pass their error code to HandleError; other exceptions below pass 0.
            Call HandleError(ex.Message, ex.ErrorCode, "SelfService.HandleBarcodeInput()", 1)
            Return False
        Catch ex As Exception
            Select Case True
                Case My.Settings.BarcodeSystemSound
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                Case My.Settings.BarcodeUserSound
                    If System.IO.File.Exists(My.Settings.BarcodeSoundError) Then
                        My.Computer.Audio.Play(My.Settings.BarcodeSoundError)
                    End If
            End Select
            Call HandleError(ex.Message, 0, "SelfService.HandleBarcodeInput()")
            Return False

        Finally

        End Try

    End Function

    Private Sub frmInfo_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub frmInfo_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        'fix refresh
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Recomputed on every pnlMain paint from the current working area, so the marks follow the
    ''' screen size.
    ''' </summary>
    Private iTop As Integer
    Private iBottom As Integer
    Private iWidth As Integer

    Private r As Rectangle

    ''' <summary>
    ''' When the licence company reads "DEMO" in any letter case, draws that word in 128 px bold
    ''' text near the four corners of the area between the top panel and the bottom. Each word is
    ''' drawn in BlanchedAlmond first and then in black 2 px to the right and down (48 to 50, iTop +
    ''' 1 to iTop + 3), so the light copy shows as an edge around the black one. On a 1920 px wide
    ''' screen the right-hand words start at x 1472 and 1474.
    ''' </summary>
    Private Sub pnlMain_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pnlMain.Paint

        'Add demo code
        Try
            iTop = CInt((My.Computer.Screen.WorkingArea.Height * 27) / 100)
            iBottom = My.Computer.Screen.WorkingArea.Height - 207
            iWidth = My.Computer.Screen.WorkingArea.Width

            If UCase(CType(lk, LANBETEC.Guestbook.Utilities.License).Company) = "DEMO" Then
                With e.Graphics
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, 48, iTop + 1)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, 48, iBottom)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, iWidth - 448, iTop + 1)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, iWidth - 448, iBottom)

                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, 50, iTop + 3)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, 50, iBottom + 2)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, iWidth - 446, iTop + 3)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, iWidth - 446, iBottom + 2)

                End With

            End If
        Catch ex As LicenseKeyException
            ' A LicenseKeyException from the check above leads to one repeat of the same drawing;
            ' a second throw here is not caught.
            iTop = CInt((My.Computer.Screen.WorkingArea.Height * 27) / 100)
            iBottom = My.Computer.Screen.WorkingArea.Height - 207
            iWidth = My.Computer.Screen.WorkingArea.Width

            If UCase(CType(lk, LANBETEC.Guestbook.Utilities.License).Company) = "DEMO" Then
                With e.Graphics
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, 48, iTop + 1)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, 48, iBottom)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, iWidth - 448, iTop + 1)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.BlanchedAlmond, iWidth - 448, iBottom)

                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, 50, iTop + 3)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, 50, iBottom + 2)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, iWidth - 446, iTop + 3)
                    .DrawString("DEMO", New Font("Arial", 128, FontStyle.Bold, GraphicsUnit.Pixel), Brushes.Black, iWidth - 446, iBottom + 2)

                End With

            End If

        End Try

    End Sub
End Class
