''' <summary>
''' On-screen keyboard of the self-service kiosk (Norwegian layout). Every character key, the
''' space key (spaceButton) and the delete key (deleteButton) is a HoverGradientButton lying
''' directly on the control; a click raises Clicked with the key as sender, and the screen reads
''' the key's Name and Text. Caps Lock switches the letter keys between upper and lower case and
''' raises no Clicked.
''' </summary>
Public Class KeyBoard
    Inherits System.Windows.Forms.UserControl

#Region "Events"
    ''' <summary>
    ''' A key was clicked. sender is the HoverGradientButton of the key; e.KeyCode is the key it
    ''' stands for on a Norwegian keyboard.
    ''' </summary>
    Public Event Clicked(ByVal sender As Object, ByVal e As KeyEventArgs)
#End Region

#Region "Controls"
    Public WithEvents spaceButton As HoverGradientButton
    Public WithEvents deleteButton As HoverGradientButton
    Private WithEvents capsButton As HoverGradientButton
    ''' <summary>Divider line along the top of the keyboard.</summary>
    Public lblLine As Label
#End Region

#Region "Layout"
    Private Const iKeyWidth As Integer = 80
    Private Const iKeyHeight As Integer = 42
    Private Const iStepX As Integer = 86
    Private Const iStepY As Integer = 48
    Private Const iTop As Integer = 8
    Private bCapsLock As Boolean = True
#End Region

    Public Sub New()
        MyBase.New()
        Me.SuspendLayout()
        Me.DoubleBuffered = True
        Me.BackColor = Color.Transparent
        Me.Size = New Size(1117, 247)

        lblLine = New Label
        lblLine.Name = "lblLine"
        lblLine.BackColor = Color.FromArgb(18, 66, 166)
        lblLine.Location = New Point(0, 0)
        lblLine.Size = New Size(13 * iStepX - 6, 3)
        Me.Controls.Add(lblLine)

        ' Row 0 ends in the delete key, row 3 starts with Caps Lock, row 4 is the space bar.
        AddRow(0, 0, "1234567890-", New Keys() {Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9, Keys.D0, Keys.OemMinus})
        deleteButton = MakeKey("deleteButton", "Slett", Keys.Back, 11, 0, 2)
        AddRow(1, 0, "QWERTYUIOPÅ@", New Keys() {Keys.Q, Keys.W, Keys.E, Keys.R, Keys.T, Keys.Y, Keys.U, Keys.I, Keys.O, Keys.P, Keys.OemCloseBrackets, Keys.D2 Or Keys.Control Or Keys.Alt})
        AddRow(2, 0, "ASDFGHJKLØÆ.", New Keys() {Keys.A, Keys.S, Keys.D, Keys.F, Keys.G, Keys.H, Keys.J, Keys.K, Keys.L, Keys.Oemtilde, Keys.OemQuotes, Keys.OemPeriod})
        AddRow(3, 2, "ZXCVBNM,", New Keys() {Keys.Z, Keys.X, Keys.C, Keys.V, Keys.B, Keys.N, Keys.M, Keys.Oemcomma})
        spaceButton = MakeKey("spaceButton", "Mellomrom", Keys.Space, 3, 4, 7)

        ' The keys start in upper case.
        capsButton = MakeKey("capsButton", "Caps Lock", Keys.Capital, 0, 3, 2)
        capsButton.Font = New Font("Microsoft Sans Serif", 12.0!)
        RemoveHandler capsButton.Click, AddressOf Key_Click

        Me.ResumeLayout(False)
    End Sub

#Region "Methods"

    Private Sub AddRow(ByVal row As Integer, ByVal firstColumn As Integer, ByVal chars As String, ByVal keyCodes As Keys())
        For i As Integer = 0 To chars.Length - 1
            MakeKey("key" & chars(i), chars(i).ToString, keyCodes(i), firstColumn + i, row, 1)
        Next
    End Sub

    ''' <summary>
    ''' Makes one key spanning columns grid cells, with the default kiosk colours; the screen
    ''' recolours the keys to its theme.
    ''' </summary>
    Private Function MakeKey(ByVal sName As String, ByVal sText As String, ByVal key As Keys, ByVal column As Integer, ByVal row As Integer, ByVal columns As Integer) As HoverGradientButton
        Dim btn As New HoverGradientButton
        btn.Name = sName
        btn.Text = sText
        btn.Tag = key
        btn.TabStop = False
        btn.Curvature = 8
        btn.ForeColor = Color.White
        btn.Font = New Font("Microsoft Sans Serif", 14.0!)
        btn.Location = New Point(column * iStepX, iTop + row * iStepY)
        btn.Size = New Size((columns - 1) * iStepX + iKeyWidth, iKeyHeight)
        AddHandler btn.Click, AddressOf Key_Click
        Me.Controls.Add(btn)
        Return btn
    End Function

    Private Sub Key_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Clicked(sender, New KeyEventArgs(CType(CType(sender, Control).Tag, Keys)))
    End Sub

    ''' <summary>
    ''' Caps Lock turns every letter key to the other case; the key texts show the state.
    ''' </summary>
    Private Sub capsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles capsButton.Click
        bCapsLock = Not bCapsLock
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is HoverGradientButton AndAlso ctl.Text.Length = 1 AndAlso Char.IsLetter(ctl.Text(0)) Then
                ctl.Text = If(bCapsLock, ctl.Text.ToUpper, ctl.Text.ToLower)
            End If
        Next
    End Sub

#End Region

End Class
