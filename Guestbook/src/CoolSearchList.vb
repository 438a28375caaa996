''' <summary>
''' The kiosk's returning-visitor list: earlier visits that match what the visitor typed are listed
''' in lvSearch (filled by the screen), and the visitor picks one with OK or turns them down with
''' Cancel. Either button hides the list and raises Search; result tells which one was pressed.
''' </summary>
Public Class CoolSearchList
    Inherits System.Windows.Forms.UserControl

#Region "Events"
    ''' <summary>OK or Cancel was pressed; read result. The list is already hidden.</summary>
    Public Event Search(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>A scroll button was pressed; sender is the button.</summary>
    Public Event ScrollList(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>The selection in lvSearch changed; sender is lvSearch.</summary>
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

#Region "Controls"
    ''' <summary>
    ''' The controls are public and WithEvents, so the screen can fill lvSearch directly and the
    ''' Handles clauses below can bind to them.
    ''' </summary>
    Public WithEvents cPnlSearch As CustomPanel
    Public WithEvents txtCustomPanel As CustomPanel
    Public WithEvents lblText As Label
    Public WithEvents lvSearch As ListView
    Public WithEvents btnScrollUp As HoverGradientButton
    Public WithEvents btnScrollDown As HoverGradientButton
    Public WithEvents btnOk As HoverGradientButton
    Public WithEvents btnCancel As HoverGradientButton
#End Region

    ''' <summary>OK or Cancel, after the visitor closed the list; None before.</summary>
    Public result As DialogResult = DialogResult.None

    Public Sub New()
        MyBase.New()
        cPnlSearch = New CustomPanel
        txtCustomPanel = New CustomPanel
        lblText = New Label
        lvSearch = New ListView
        btnScrollUp = New HoverGradientButton
        btnScrollDown = New HoverGradientButton
        btnOk = New HoverGradientButton
        btnCancel = New HoverGradientButton
        ' Layout is suspended on both panels and the control itself, so anchors and docking are
        ' applied once when the constructor resumes it at the end.
        cPnlSearch.SuspendLayout()
        txtCustomPanel.SuspendLayout()
        Me.SuspendLayout()
        ' Sizes are set before the children are placed, so the anchors keep the distances below.
        Me.Size = New Size(835, 260)

        ' oBorder is shared by the outer and inner panel borders, and oBlue is shared by the
        ' scroll buttons and the OK and Cancel buttons.
        Dim oBorder As Color = Color.FromArgb(150, 173, 233)
        Dim oBlue As Color = Color.FromArgb(70, 106, 200)

        cPnlSearch.BackColor = Color.FromArgb(38, 86, 186)
        cPnlSearch.BackColor2 = Color.FromArgb(0, 46, 146)
        cPnlSearch.BorderColor = oBorder
        cPnlSearch.BorderStyle = BorderStyle.FixedSingle
        cPnlSearch.BorderWidth = 2
        cPnlSearch.Curvature = 25
        cPnlSearch.GradientMode = LocalLinearGradientMode.Vertical
        ' The panel is given the control's size before Dock.Fill, so the children placed inside it
        ' keep the distances they are laid out with.
        cPnlSearch.Size = Me.Size
        cPnlSearch.Dock = DockStyle.Fill
        cPnlSearch.Name = "cPnlSearch"
        ' The label, the inner panel and both action buttons belong to cPnlSearch; the list and
        ' scroll buttons belong to txtCustomPanel, so their locations are relative to the inner
        ' panel.
        cPnlSearch.Controls.Add(lblText)
        cPnlSearch.Controls.Add(txtCustomPanel)
        cPnlSearch.Controls.Add(btnOk)
        cPnlSearch.Controls.Add(btnCancel)

        lblText.AutoSize = True
        lblText.BackColor = Color.Transparent
        lblText.Font = New Font("Microsoft Sans Serif", 13.8!)
        lblText.ForeColor = Color.WhiteSmoke
        lblText.Location = New Point(38, 11)
        lblText.Name = "lblText"
        lblText.Text = "Er dette deg?"

        ' Width 42 + 620 = 662 leaves 173 pixels of the 835-wide control on the right, where OK
        ' and Cancel sit from 680 to 810.
        txtCustomPanel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        txtCustomPanel.BackColor = Color.White
        txtCustomPanel.BackColor2 = Color.White
        txtCustomPanel.BorderColor = oBorder
        txtCustomPanel.BorderStyle = BorderStyle.FixedSingle
        txtCustomPanel.BorderWidth = 2
        txtCustomPanel.Curvature = 12
        txtCustomPanel.Location = New Point(42, 45)
        txtCustomPanel.Name = "txtCustomPanel"
        txtCustomPanel.Size = New Size(620, 200)
        txtCustomPanel.Controls.Add(lvSearch)
        txtCustomPanel.Controls.Add(btnScrollUp)
        txtCustomPanel.Controls.Add(btnScrollDown)

        ' The list spans 10 to 575 inside the 620-wide panel, so it stops 11 pixels before the
        ' scroll buttons, which fill 586 to 620.
        lvSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        lvSearch.BorderStyle = BorderStyle.None
        lvSearch.Font = New Font("Microsoft Sans Serif", 10.2!)
        lvSearch.FullRowSelect = True
        lvSearch.HeaderStyle = ColumnHeaderStyle.None
        ' The chosen row stays highlighted when focus moves to OK or Cancel.
        lvSearch.HideSelection = False
        ' At most one earlier visit can be selected at a time.
        lvSearch.MultiSelect = False
        lvSearch.Location = New Point(10, 10)
        lvSearch.Name = "lvSearch"
        lvSearch.Size = New Size(565, 180)
        lvSearch.View = View.Details

        ' The scroll buttons fade from the list's blue to transparent, as on CoolChoice.
        SetButtonColors(btnScrollUp, Color.Transparent, oBlue)
        btnScrollUp.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnScrollUp.BackgroundImage = My.Resources.Resources.uparrow
        btnScrollUp.BackgroundImageLayout = ImageLayout.Center
        btnScrollUp.Location = New Point(586, 0)
        btnScrollUp.Name = "btnScrollUp"
        btnScrollUp.Size = New Size(34, 49)

        SetButtonColors(btnScrollDown, oBlue, Color.Transparent)
        btnScrollDown.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnScrollDown.BackgroundImage = My.Resources.Resources.downarrow
        btnScrollDown.BackgroundImageLayout = ImageLayout.Center
        ' 151 = 200 - 49, so the down button's bottom edge meets the inner panel's bottom, and its
        ' Bottom anchor keeps it there when the panel resizes.
        btnScrollDown.Location = New Point(586, 151)
        btnScrollDown.Name = "btnScrollDown"
        btnScrollDown.Size = New Size(34, 49)

        SetButtonColors(btnOk, Color.FromArgb(110, 146, 240), oBlue)
        btnOk.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnOk.Font = New Font("Microsoft Sans Serif", 13.8!)
        btnOk.ForeColor = Color.WhiteSmoke
        ' OK starts at 60 and Cancel at 140; each is 60 tall, so there is a 20-pixel gap between
        ' them.
        btnOk.Location = New Point(680, 60)
        btnOk.Name = "btnOk"
        btnOk.Size = New Size(130, 60)
        btnOk.Text = "OK"

        SetButtonColors(btnCancel, Color.FromArgb(110, 146, 240), oBlue)
        btnCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnCancel.Font = New Font("Microsoft Sans Serif", 13.8!)
        btnCancel.ForeColor = Color.WhiteSmoke
        btnCancel.Location = New Point(680, 140)
        btnCancel.Name = "btnCancel"
        btnCancel.Size = New Size(130, 60)
        btnCancel.Text = "Avbryt"

        Me.BackColor = Color.Transparent
        Me.DoubleBuffered = True
        Me.Name = "CoolSearchList"
        Me.Controls.Add(cPnlSearch)
        ' The inner panel resumes before its parent, then cPnlSearch lays out its children before
        ' the control itself resumes.
        txtCustomPanel.ResumeLayout(False)
        cPnlSearch.ResumeLayout(False)
        cPnlSearch.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

#Region "Methods"

    ''' <summary>
    ''' Every state gets the same colour pair, so the button looks the same whether normal, hovered,
    ''' clicked or selected; curvature 12 matches the inner panel's corners.
    ''' </summary>
    Private Shared Sub SetButtonColors(ByVal btn As HoverGradientButton, ByVal c1 As Color, ByVal c2 As Color)
        btn.BackColor1 = c1 : btn.BackColor2 = c2
        btn.HoverColor1 = c1 : btn.HoverColor2 = c2
        btn.ClickColor1 = c1 : btn.ClickColor2 = c2
        btn.SelectedColor1 = c1 : btn.SelectedColor2 = c2
        btn.SelectedHoverColor1 = c1 : btn.SelectedHoverColor2 = c2
        btn.Curvature = 12
    End Sub

    ''' <summary>
    ''' Moves the top row of the list by iLines rows (negative is up), within the list.
    ''' </summary>
    Private Sub ScrollLines(ByVal iLines As Integer)
        ' Nothing scrolls when the list is empty or has no top row yet.
        If lvSearch.Items.Count = 0 OrElse lvSearch.TopItem Is Nothing Then Exit Sub
        ' The new index is clamped to the list. With 10 items and the top at 9, +1 gives Min(9,
        ' 10) = 9, so the top row stays; with the top at 0, -1 gives Max(0, -1) = 0.
        Dim i As Integer = Math.Max(0, Math.Min(lvSearch.Items.Count - 1, lvSearch.TopItem.Index + iLines))
        lvSearch.TopItem = lvSearch.Items(i)
    End Sub

#End Region

#Region "Control handlers"

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' result is set before the list hides and the event fires, so a Search handler reads OK
        ' rather than None.
        result = DialogResult.OK
        Me.Hide()
        ' The sender is the control itself, not the button; the handler tells the buttons apart
        ' only through result.
        RaiseEvent Search(Me, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        result = DialogResult.Cancel
        Me.Hide()
        RaiseEvent Search(Me, e)
    End Sub

    Private Sub btnScrollUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScrollUp.Click
        ScrollLines(-1)
        ' ScrollList is raised after TopItem has moved, so handlers see the new position.
        RaiseEvent ScrollList(sender, e)
    End Sub

    Private Sub btnScrollDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScrollDown.Click
        ScrollLines(1)
        RaiseEvent ScrollList(sender, e)
    End Sub

    ''' <summary>
    ''' The event is passed on with lvSearch as sender, letting the screen read the selection
    ''' without reaching into the control.
    ''' </summary>
    Private Sub lvSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvSearch.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub

#End Region

End Class
