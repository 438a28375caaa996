' Keeps the first label definition, lbls(0), in step with the label-setup controls: six combo
' boxes each drive one of its six Lines, checkboxes set its prefix and barcode flags, and the
' image-alignment combo both repositions the preview controls and stores the alignment. Edits flow
' from control events into lbls(0), and the shared bLoadingFields flag suppresses most of those
' writes and the restacking of combos while fields are being filled. A line whose Value is 205 is
' edited through BarcodeDialog and shown in a fixed Arial 12 font, while any other line gets a
' FontDialog, and font changes cascade into restacking the combos beneath.
Imports BarcodeLib

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

#Region "Label Setup"

    ''' <summary>
    ''' One handler serves all six combos for both TextChanged and SelectedIndexChanged, dispatching
    ''' on the sender's Name so case N updates lbls(0).Lines(N-1); because both events are wired, a
    ''' single selection may run the branch twice, which writes the same values each time.
    ''' </summary>
    Private Sub cboLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel1.TextChanged, cboLabel6.TextChanged, cboLabel5.TextChanged, cboLabel4.TextChanged, cboLabel3.TextChanged, cboLabel2.TextChanged, cboLabel2.SelectedIndexChanged, cboLabel3.SelectedIndexChanged, cboLabel1.SelectedIndexChanged, cboLabel4.SelectedIndexChanged, cboLabel5.SelectedIndexChanged, cboLabel6.SelectedIndexChanged
        Select Case CType(sender, ComboBox).Name
            Case "cboLabel1"
                If Not bLoadingFields Then
                    ' SelectedIndex -1 means the text was typed rather than picked from the list,
                    ' so the line is stored as free text with Value -1; otherwise the chosen
                    ' ValueDescriptionPair supplies both the numeric Value and the Description
                    ' stored as Text.
                    If cboLabel1.SelectedIndex = -1 Then
                        lbls(0).Lines(0).Value = -1
                        lbls(0).Lines(0).Text = cboLabel1.Text
                    Else
                        lbls(0).Lines(0).Value = CInt(cboLabel1.SelectedValue)
                        lbls(0).Lines(0).Text = CType(cboLabel1.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                ' This check sits outside the bLoadingFields guard, so it also runs while fields
                ' are loading: a combo whose selected value is 205 is forced to Arial 12 in both
                ' the label line and the combo, and setting the combo's Font raises its
                ' FontChanged handler. Other values only enable the font button; the 205 branch
                ' leaves the button's state as it was.
                If cboLabel1.SelectedValue = 205S Then
                    lbls(0).Lines(0).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel1.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont1.Enabled = True
                End If
            ' Same steps as cboLabel1, mapped to Lines(1) and btnFont2; each following case shifts
            ' the index by one, up to cboLabel6 with Lines(5) and btnFont6.
            Case "cboLabel2"
                If Not bLoadingFields Then
                    If cboLabel2.SelectedIndex = -1 Then
                        lbls(0).Lines(1).Value = -1
                        lbls(0).Lines(1).Text = cboLabel2.Text
                    Else
                        lbls(0).Lines(1).Value = CInt(cboLabel2.SelectedValue)
                        lbls(0).Lines(1).Text = CType(cboLabel2.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                If cboLabel2.SelectedValue = 205S Then
                    lbls(0).Lines(1).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel2.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont2.Enabled = True
                End If
            Case "cboLabel3"
                If Not bLoadingFields Then
                    If cboLabel3.SelectedIndex = -1 Then
                        lbls(0).Lines(2).Value = -1
                        lbls(0).Lines(2).Text = cboLabel3.Text
                    Else
                        lbls(0).Lines(2).Value = CInt(cboLabel3.SelectedValue)
                        lbls(0).Lines(2).Text = CType(cboLabel3.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                If cboLabel3.SelectedValue = 205S Then
                    lbls(0).Lines(2).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel3.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont3.Enabled = True
                End If
            Case "cboLabel4"
                If Not bLoadingFields Then
                    If cboLabel4.SelectedIndex = -1 Then
                        lbls(0).Lines(3).Value = -1
                        lbls(0).Lines(3).Text = cboLabel4.Text
                    Else
                        lbls(0).Lines(3).Value = CInt(cboLabel4.SelectedValue)
                        lbls(0).Lines(3).Text = CType(cboLabel4.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                If cboLabel4.SelectedValue = 205S Then
                    lbls(0).Lines(3).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel4.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont4.Enabled = True
                End If
            Case "cboLabel5"
                If Not bLoadingFields Then
                    If cboLabel5.SelectedIndex = -1 Then
                        lbls(0).Lines(4).Value = -1
                        lbls(0).Lines(4).Text = cboLabel5.Text
                    Else
                        lbls(0).Lines(4).Value = CInt(cboLabel5.SelectedValue)
                        lbls(0).Lines(4).Text = CType(cboLabel5.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                If cboLabel5.SelectedValue = 205S Then
                    lbls(0).Lines(4).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel5.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont5.Enabled = True
                End If
            Case "cboLabel6"
                If Not bLoadingFields Then
                    If cboLabel6.SelectedIndex = -1 Then
                        lbls(0).Lines(5).Value = -1
                        lbls(0).Lines(5).Text = cboLabel6.Text
                    Else
                        lbls(0).Lines(5).Value = CInt(cboLabel6.SelectedValue)
                        lbls(0).Lines(5).Text = CType(cboLabel6.SelectedItem, Types.ValueDescriptionPair).Description
                    End If
                End If
                If cboLabel6.SelectedValue = 205S Then
                    lbls(0).Lines(5).Font = New Font("Arial", 12, FontStyle.Regular)
                    cboLabel6.Font = New Font("Arial", 12, FontStyle.Regular)
                Else
                    btnFont6.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lays out the six combos as a vertical stack and places the logo picture box for the chosen
    ''' alignment: index 0 puts the stack at x 10 with the logo to its right, 1 moves the stack
    ''' right with the logo at the left, 2 pushes the stack down under a 430 by 40 banner, and 3
    ''' keeps the stack at the top with the banner below. Any other index, such as -1, leaves
    ''' everything in place.
    ''' </summary>
    Private Sub cboImageAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboImageAlign.SelectedIndexChanged
        ' Each combo is placed at the running iTop and iTop then grows by that combo's current
        ' Height, so larger fonts spread the stack; for example, with every combo 21 pixels tall,
        ' case 0 gives tops 14, 35, 56, 77, 98 and 119.
        Dim iTop As Integer = 14

        Select Case cboImageAlign.SelectedIndex
            Case 0
                cboLabel1.Location = New Point(10, iTop)
                iTop = iTop + cboLabel1.Height

                cboLabel2.Location = New Point(10, iTop)
                iTop = iTop + cboLabel2.Height

                cboLabel3.Location = New Point(10, iTop)
                iTop = iTop + cboLabel3.Height

                cboLabel4.Location = New Point(10, iTop)
                iTop = iTop + cboLabel4.Height

                cboLabel5.Location = New Point(10, iTop)
                iTop = iTop + cboLabel5.Height

                cboLabel6.Location = New Point(10, iTop)

                pbLabelLogo.Location = New Point(313, 37)
                pbLabelLogo.Size = New Size(130, 120)
            ' Cases 0 and 1 share a 130 by 120 logo at y 37; in case 1 the logo spans x 10 to 140,
            ' so the stack moves to x 147 to clear it.
            Case 1
                cboLabel1.Location = New Point(147, iTop)
                iTop = iTop + cboLabel1.Height

                cboLabel2.Location = New Point(147, iTop)
                iTop = iTop + cboLabel2.Height

                cboLabel3.Location = New Point(147, iTop)
                iTop = iTop + cboLabel3.Height

                cboLabel4.Location = New Point(147, iTop)
                iTop = iTop + cboLabel4.Height

                cboLabel5.Location = New Point(147, iTop)
                iTop = iTop + cboLabel5.Height

                cboLabel6.Location = New Point(147, iTop)

                pbLabelLogo.Location = New Point(10, 37)
                pbLabelLogo.Size = New Size(130, 120)
            Case 2
                ' Case 2 restarts iTop at 50 so the stack clears the banner at y 6, whose bottom
                ' edge is at 46; with 21-pixel combos the tops become 50, 71, 92, 113, 134 and
                ' 155.
                iTop = 50
                cboLabel1.Location = New Point(10, iTop)
                iTop = iTop + cboLabel1.Height

                cboLabel2.Location = New Point(10, iTop)
                iTop = iTop + cboLabel2.Height

                cboLabel3.Location = New Point(10, iTop)
                iTop = iTop + cboLabel3.Height

                cboLabel4.Location = New Point(10, iTop)
                iTop = iTop + cboLabel4.Height

                cboLabel5.Location = New Point(10, iTop)
                iTop = iTop + cboLabel5.Height

                cboLabel6.Location = New Point(10, iTop)

                pbLabelLogo.Location = New Point(10, 6)
                pbLabelLogo.Size = New Size(430, 40)
            ' Case 3 keeps the start at 14 and puts the banner at y 160; with 21-pixel combos the
            ' last one ends at 140, leaving 20 pixels above the banner.
            Case 3
                cboLabel1.Location = New Point(10, iTop)
                iTop = iTop + cboLabel1.Height

                cboLabel2.Location = New Point(10, iTop)
                iTop = iTop + cboLabel2.Height

                cboLabel3.Location = New Point(10, iTop)
                iTop = iTop + cboLabel3.Height

                cboLabel4.Location = New Point(10, iTop)
                iTop = iTop + cboLabel4.Height

                cboLabel5.Location = New Point(10, iTop)
                iTop = iTop + cboLabel5.Height

                cboLabel6.Location = New Point(10, iTop)

                pbLabelLogo.Location = New Point(10, 160)
                pbLabelLogo.Size = New Size(430, 40)
        End Select
    End Sub
    ''' <summary>
    ''' Copies the checkbox state straight into lbls(0).BarcodeAlignment; CheckedChanged is raised
    ''' for programmatic changes as well as clicks, so setting the box while loading also writes it
    ''' here.
    ''' </summary>
    Private Sub chkBarcodeAlignMid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBarcodeAlignMid.CheckedChanged
        If chkBarcodeAlignMid.Checked Then
            lbls(0).BarcodeAlignment = True
        Else
            lbls(0).BarcodeAlignment = False
        End If
    End Sub
    ''' <summary>
    ''' Same mirroring as the alignment checkbox, into lbls(0).BarcodeVertical.
    ''' </summary>
    Private Sub cbBarVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBarVertical.CheckedChanged
        If cbBarVertical.Checked Then
            lbls(0).BarcodeVertical = True
        Else
            lbls(0).BarcodeVertical = False
        End If
    End Sub
    ''' <summary>
    ''' The alignment is stored here rather than in SelectedIndexChanged because
    ''' SelectionChangeCommitted is raised only when the user changes the selection, so setting
    ''' SelectedIndex in code repositions the controls without writing into lbls(0); the index is
    ''' narrowed to Short.
    ''' </summary>
    Private Sub cboImageAlign_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImageAlign.SelectionChangeCommitted
        lbls(0).ImageAlignment = CShort(cboImageAlign.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Each prefix checkbox maps to the line at the same position, chkPre1 to Lines(0) through
    ''' chkPre6 to Lines(5), and stores its Checked state without any bLoadingFields guard.
    ''' </summary>
    Private Sub chkPre1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre1.CheckedChanged
        lbls(0).Lines(0).Prefix = chkPre1.Checked
    End Sub
    Private Sub chkPre2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre2.CheckedChanged
        lbls(0).Lines(1).Prefix = chkPre2.Checked
    End Sub
    Private Sub chkPre3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre3.CheckedChanged
        lbls(0).Lines(2).Prefix = chkPre3.Checked
    End Sub
    Private Sub chkPre4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre4.CheckedChanged
        lbls(0).Lines(3).Prefix = chkPre4.Checked
    End Sub
    Private Sub chkPre5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre5.CheckedChanged
        lbls(0).Lines(4).Prefix = chkPre5.Checked
    End Sub
    Private Sub chkPre6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPre6.CheckedChanged
        lbls(0).Lines(5).Prefix = chkPre6.Checked
    End Sub

    ''' <summary>
    ''' Raised when cboLabel1's Font is replaced, by the font dialog or the 205 rule; because a new
    ''' font can change a combo's Height, every combo below is moved so its Top equals the bottom of
    ''' the one above, while cboLabel1 itself stays put.
    ''' </summary>
    Private Sub cboLabel1_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel1.FontChanged
        If Not bLoadingFields Then
            cboLabel2.Top = cboLabel1.Top + cboLabel1.Height
            cboLabel3.Top = cboLabel2.Top + cboLabel2.Height
            cboLabel4.Top = cboLabel3.Top + cboLabel3.Height
            cboLabel5.Top = cboLabel4.Top + cboLabel4.Height
            cboLabel6.Top = cboLabel5.Top + cboLabel5.Height
        End If
    End Sub

    ''' <summary>
    ''' Same cascade starting one combo lower: only cboLabel3 through cboLabel6 move, since
    ''' cboLabel2's height does not affect the combos above it.
    ''' </summary>
    Private Sub cboLabel2_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel2.FontChanged
        If Not bLoadingFields Then
            cboLabel3.Top = cboLabel2.Top + cboLabel2.Height
            cboLabel4.Top = cboLabel3.Top + cboLabel3.Height
            cboLabel5.Top = cboLabel4.Top + cboLabel4.Height
            cboLabel6.Top = cboLabel5.Top + cboLabel5.Height
        End If
    End Sub

    ''' <summary>
    ''' Cascade from cboLabel3, moving cboLabel4 to cboLabel6 in order so each uses the already
    ''' updated Top of the one above.
    ''' </summary>
    Private Sub cboLabel3_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel3.FontChanged
        If Not bLoadingFields Then
            cboLabel4.Top = cboLabel3.Top + cboLabel3.Height
            cboLabel5.Top = cboLabel4.Top + cboLabel4.Height
            cboLabel6.Top = cboLabel5.Top + cboLabel5.Height
        End If
    End Sub

    ''' <summary>
    ''' Cascade from cboLabel4; cboLabel5 must be moved before cboLabel6 because cboLabel6's Top is
    ''' computed from it.
    ''' </summary>
    Private Sub cboLabel4_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel4.FontChanged
        If Not bLoadingFields Then
            cboLabel5.Top = cboLabel4.Top + cboLabel4.Height
            cboLabel6.Top = cboLabel5.Top + cboLabel5.Height
        End If
    End Sub

    ''' <summary>
    ''' cboLabel6 is the last in the stack, so it is the only combo whose position depends on
    ''' cboLabel5's height.
    ''' </summary>
    Private Sub cboLabel5_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLabel5.FontChanged
        If Not bLoadingFields Then
            cboLabel6.Top = cboLabel5.Top + cboLabel5.Height
        End If
    End Sub

    ''' <summary>
    ''' The button opens one of two editors depending on the line's stored Value: 205 opens
    ''' BarcodeDialog seeded with the line's current Barcode, any other value opens a FontDialog
    ''' seeded with the combo's current font.
    ''' </summary>
    Private Sub btnFont1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont1.Click
        If lbls(0).Lines(0).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(0).Barcode)

            ' The dialog's Barcode is copied back only on OK, so Cancel leaves the line's existing
            ' barcode untouched; the dialog is disposed either way because a form shown with
            ' ShowDialog is not disposed when it closes.
            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(0).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else
            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel1.Font

            ' On OK the same Font goes to both the combo, whose FontChanged handler then restacks
            ' the combos below, and the label line, keeping the on-screen combo and the stored
            ' line in the same font.
            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel1.Font = fd.Font
                lbls(0).Lines(0).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same as btnFont1_Click for the second line, using Lines(1) and cboLabel2.
    ''' </summary>
    Private Sub btnFont2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont2.Click
        If lbls(0).Lines(1).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(1).Barcode)

            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(1).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else
            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel2.Font

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel2.Font = fd.Font
                lbls(0).Lines(1).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the third line, using Lines(2) and cboLabel3.
    ''' </summary>
    Private Sub btnFont3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont3.Click
        If lbls(0).Lines(2).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(2).Barcode)

            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(2).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else
            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel3.Font

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel3.Font = fd.Font
                lbls(0).Lines(2).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the fourth line, using Lines(3) and cboLabel4.
    ''' </summary>
    Private Sub btnFont4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont4.Click
        If lbls(0).Lines(3).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(3).Barcode)

            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(3).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else
            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel4.Font

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel4.Font = fd.Font
                lbls(0).Lines(3).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the fifth line, using Lines(4) and cboLabel5.
    ''' </summary>
    Private Sub btnFont5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont5.Click
        If lbls(0).Lines(4).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(4).Barcode)

            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(4).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else
            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel5.Font

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel5.Font = fd.Font
                lbls(0).Lines(4).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the last line, using Lines(5) and cboLabel6, the bottom combo of the stack.
    ''' </summary>
    Private Sub btnFont6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont6.Click
        If lbls(0).Lines(5).Value = 205 Then
            Dim barcode_dlg As New BarcodeDialog(lbls(0).Lines(5).Barcode)

            If barcode_dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbls(0).Lines(5).Barcode = barcode_dlg.Barcode
            End If
            barcode_dlg.Dispose()
        Else

            Dim fd As New System.Windows.Forms.FontDialog()

            fd.Font = cboLabel6.Font

            If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cboLabel6.Font = fd.Font
                lbls(0).Lines(5).Font = fd.Font
            End If
            fd.Dispose()
        End If
    End Sub


#End Region

End Class
