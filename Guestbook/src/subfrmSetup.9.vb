' Fills the label setup screen from saved label settings and lays out the parking label preview.
' LoadLabelFieldData builds one list of selectable line sources from the in-use fields in fh plus
' fixed standard entries. It gives each combo box its own copy of that list. It then restores six
' visitor lines from lbls(0) and six parking lines from lbls(1), along with their image, alignment
' and barcode settings. The parking image-alignment combo drives the layout: changing its index
' repositions the six parking combos and the logo box, and a user commit writes the index back
' into lbls(1).ImageAlignment. LoadLabelFieldData relies on fh, lk and lbls being set before it
' runs.
Imports System.ComponentModel
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form


#Region "Label Form Methods"

    ''' <summary>
    ''' Returns True only when every step completes. Any exception goes to HandleError and the
    ''' function returns False, which can leave the screen partly filled.
    ''' </summary>
    Public Function LoadLabelFieldData() As Boolean
        Try

            ' Create array list objects 
            Dim vpList1 As New ArrayList()
            ' These New lists are replaced by Clone results further down. Each combo needs its own
            ' list because combos bound to the same data source share one binding position, so
            ' picking an entry in one would move all the others.
            Dim vpList2 As New ArrayList() ' Created as clone
            Dim vpList3 As New ArrayList() ' Created as clone
            Dim vpList4 As New ArrayList() ' Created as clone
            Dim vpList5 As New ArrayList() ' Created as clone
            Dim vpList6 As New ArrayList() ' Created as clone

            ' Lists 7 to 12 back the six parking line combos, and list 13 backs the car field
            ' combo.
            Dim vpList7 As New ArrayList()
            Dim vpList8 As New ArrayList()
            Dim vpList9 As New ArrayList()
            Dim vpList10 As New ArrayList()
            Dim vpList11 As New ArrayList()
            Dim vpList12 As New ArrayList()

            Dim vpList13 As New ArrayList()

            ' Doubtful if this is required 
            fh.SetFieldMapping(FieldMapDAC.LoadIndex())
            For Each fld As Field In fh.Fields

                'Only add non-place holder fields
                If fld.IsInUse = True AndAlso fld.FieldType <> 6 AndAlso fld.FieldType <> 7 Then
                    vpList1.Add(New ValueDescriptionPair(fld.StoreIndex, fld.Name))
                End If

            Next

            'Label load screen fields were not updated for NV200
            'added the missing standard fields
            vpList1.Add(New ValueDescriptionPair(200S, My.Resources.LABEL_LINE_DATETIMEIN))
            ' The fixed entries use short codes in this order: 200, 202, 203, 201, 204, then 205
            ' and 207 only when lk allows them. They follow the field entries, so they always
            ' appear at the end of the list.
            vpList1.Add(New ValueDescriptionPair(202S, My.Resources.LABEL_LINE_DATEIN))
            vpList1.Add(New ValueDescriptionPair(203S, My.Resources.LABEL_LINE_TIMEIN))

            'Label load screen fields were not updated for NV200
            'added the missing standard fields

            'Add group screen item
            vpList1.Add(New ValueDescriptionPair(201S, My.Resources.LABEL_LINE_GROUP))

            'Moved Company up, above barcode
            vpList1.Add(New ValueDescriptionPair(204S, My.Resources.LABEL_LINE_COMPANY))

            'Fix for Issue 222
            If lk.HasBarcode Then vpList1.Add(New ValueDescriptionPair(205S, My.Resources.LABEL_LINE_BARCODE))

            'ITTM 3458
            If lk.HasGuestNet Then vpList1.Add(New ValueDescriptionPair(207S, My.Resources.LABEL_LINE_GUESTNET))

            ' Cloning must come after the last Add so every copy offers the same choices.
            ' ArrayList.Clone is shallow, so all thirteen lists hold the same ValueDescriptionPair
            ' objects in separate lists.
            vpList2 = vpList1.Clone()
            vpList3 = vpList1.Clone()
            vpList4 = vpList1.Clone()
            vpList5 = vpList1.Clone()
            vpList6 = vpList1.Clone()

            vpList7 = vpList1.Clone()
            vpList8 = vpList1.Clone()
            vpList9 = vpList1.Clone()
            vpList10 = vpList1.Clone()
            vpList11 = vpList1.Clone()
            vpList12 = vpList1.Clone()

            vpList13 = vpList1.Clone()


            ' DisplayMember and ValueMember are set before DataSource so binding uses them at
            ' once. Clearing SelectedItem afterwards undoes the automatic selection of the first
            ' entry that binding makes. The same four-step block repeats for each combo.
            cboLabel1.DisplayMember = "Description"
            cboLabel1.ValueMember = "Value"
            cboLabel1.DataSource = vpList1
            cboLabel1.SelectedItem = Nothing

            cboLabel2.DisplayMember = "Description"
            cboLabel2.ValueMember = "Value"
            cboLabel2.DataSource = vpList2
            cboLabel2.SelectedItem = Nothing

            cboLabel3.DisplayMember = "Description"
            cboLabel3.ValueMember = "Value"
            cboLabel3.DataSource = vpList3
            cboLabel3.SelectedItem = Nothing

            cboLabel4.DisplayMember = "Description"
            cboLabel4.ValueMember = "Value"
            cboLabel4.DataSource = vpList4
            cboLabel4.SelectedItem = Nothing

            cboLabel5.DisplayMember = "Description"
            cboLabel5.ValueMember = "Value"
            cboLabel5.DataSource = vpList5
            cboLabel5.SelectedItem = Nothing

            cboLabel6.DisplayMember = "Description"
            cboLabel6.ValueMember = "Value"
            cboLabel6.DataSource = vpList6
            cboLabel6.SelectedItem = Nothing


            cboParkLabel1.DisplayMember = "Description"
            cboParkLabel1.ValueMember = "Value"
            cboParkLabel1.DataSource = vpList7
            cboParkLabel1.SelectedItem = Nothing

            cboParkLabel2.DisplayMember = "Description"
            cboParkLabel2.ValueMember = "Value"
            cboParkLabel2.DataSource = vpList8
            cboParkLabel2.SelectedItem = Nothing

            cboParkLabel3.DisplayMember = "Description"
            cboParkLabel3.ValueMember = "Value"
            cboParkLabel3.DataSource = vpList9
            cboParkLabel3.SelectedItem = Nothing

            cboParkLabel4.DisplayMember = "Description"
            cboParkLabel4.ValueMember = "Value"
            cboParkLabel4.DataSource = vpList10
            cboParkLabel4.SelectedItem = Nothing

            cboParkLabel5.DisplayMember = "Description"
            cboParkLabel5.ValueMember = "Value"
            cboParkLabel5.DataSource = vpList11
            cboParkLabel5.SelectedItem = Nothing

            cboParkLabel6.DisplayMember = "Description"
            cboParkLabel6.ValueMember = "Value"
            cboParkLabel6.DataSource = vpList12
            cboParkLabel6.SelectedItem = Nothing

            ' Only saved line indexes 0 to 5 map to combos, so extra lines are ignored. A label
            ' with fewer lines leaves the remaining combos cleared. A Value of -1 marks a
            ' free-text line: its Text is shown directly and no list entry is selected.
            For i As Integer = 0 To lbls(0).Lines.Count - 1
                Select Case i
                    Case 0
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel1.Text = lbls(0).Lines(i).Text
                            cboLabel1.SelectedIndex = -1
                        Else
                            ' Linear scan in which a later match overwrites an earlier one; if
                            ' nothing matches, the combo stays cleared. For example, a saved Value
                            ' of 204 selects the Company entry.
                            For Each item As ValueDescriptionPair In vpList1
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel1.SelectedItem = item
                            Next
                        End If
                        ' Font and the prefix flag are applied whichever branch ran, so free-text
                        ' lines keep their font too.
                        cboLabel1.Font = lbls(0).Lines(i).Font
                        chkPre1.Checked = lbls(0).Lines(i).Prefix
                    Case 1
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel2.Text = lbls(0).Lines(i).Text
                            cboLabel2.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList2
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel2.SelectedItem = item
                            Next
                        End If
                        cboLabel2.Font = lbls(0).Lines(i).Font
                        chkPre2.Checked = lbls(0).Lines(i).Prefix
                    Case 2
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel3.Text = lbls(0).Lines(i).Text
                            cboLabel3.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList3
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel3.SelectedItem = item
                            Next
                        End If
                        cboLabel3.Font = lbls(0).Lines(i).Font
                        chkPre3.Checked = lbls(0).Lines(i).Prefix
                    Case 3
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel4.Text = lbls(0).Lines(i).Text
                            cboLabel4.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList4
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel4.SelectedItem = item
                            Next
                        End If
                        cboLabel4.Font = lbls(0).Lines(i).Font
                        chkPre4.Checked = lbls(0).Lines(i).Prefix
                    Case 4
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel5.Text = lbls(0).Lines(i).Text
                            cboLabel5.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList5
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel5.SelectedItem = item
                            Next
                        End If
                        cboLabel5.Font = lbls(0).Lines(i).Font
                        chkPre5.Checked = lbls(0).Lines(i).Prefix
                    Case 5
                        If lbls(0).Lines(i).Value = -1 Then
                            cboLabel6.Text = lbls(0).Lines(i).Text
                            cboLabel6.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList6
                                If item.Value = lbls(0).Lines(i).Value Then cboLabel6.SelectedItem = item
                            Next
                        End If
                        cboLabel6.Font = lbls(0).Lines(i).Font
                        chkPre6.Checked = lbls(0).Lines(i).Prefix
                End Select
            Next i

            ' The image alignment index restored on the next line must lie within cboImageAlign's
            ' items. An out-of-range stored value makes SelectedIndex throw, and that exception
            ' ends the load with False.
            txtLabelImage.Text = lbls(0).ImagePath
            'Issue 940
            cboImageAlign.SelectedIndex = lbls(0).ImageAlignment
            chkBarcodeAlignMid.Checked = lbls(0).BarcodeAlignment
            cbBarVertical.Checked = lbls(0).BarcodeVertical

            ' Same restore as above, for the parking label in lbls(1) and its six combos and
            ' prefix boxes.
            For i As Integer = 0 To lbls(1).Lines.Count - 1
                Select Case i
                    Case 0
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel1.Text = lbls(1).Lines(i).Text
                            cboParkLabel1.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList7
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel1.SelectedItem = item
                            Next
                        End If
                        cboParkLabel1.Font = lbls(1).Lines(i).Font
                        chkParkPre1.Checked = lbls(1).Lines(i).Prefix
                    Case 1
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel2.Text = lbls(1).Lines(i).Text
                            cboParkLabel2.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList8
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel2.SelectedItem = item
                            Next
                        End If
                        cboParkLabel2.Font = lbls(1).Lines(i).Font
                        chkParkPre2.Checked = lbls(1).Lines(i).Prefix
                    Case 2
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel3.Text = lbls(1).Lines(i).Text
                            cboParkLabel3.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList9
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel3.SelectedItem = item
                            Next
                        End If
                        cboParkLabel3.Font = lbls(1).Lines(i).Font
                        chkParkPre3.Checked = lbls(1).Lines(i).Prefix
                    Case 3
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel4.Text = lbls(1).Lines(i).Text
                            cboParkLabel4.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList10
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel4.SelectedItem = item
                            Next
                        End If
                        cboParkLabel4.Font = lbls(1).Lines(i).Font
                        chkParkPre4.Checked = lbls(1).Lines(i).Prefix
                    Case 4
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel5.Text = lbls(1).Lines(i).Text
                            cboParkLabel5.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList11
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel5.SelectedItem = item
                            Next
                        End If
                        cboParkLabel5.Font = lbls(1).Lines(i).Font
                        chkParkPre5.Checked = lbls(1).Lines(i).Prefix
                    Case 5
                        If lbls(1).Lines(i).Value = -1 Then
                            cboParkLabel6.Text = lbls(1).Lines(i).Text
                            cboParkLabel6.SelectedIndex = -1
                        Else
                            For Each item As ValueDescriptionPair In vpList12
                                If item.Value = lbls(1).Lines(i).Value Then cboParkLabel6.SelectedItem = item
                            Next
                        End If
                        cboParkLabel6.Font = lbls(1).Lines(i).Font
                        chkParkPre6.Checked = lbls(1).Lines(i).Prefix
                End Select
            Next i

            ' The car field combo gets its own copy, vpList13, bound after the parking lines. No
            ' saved selection is restored for it in this method.
            cboCarField.DisplayMember = "Description"
            cboCarField.ValueMember = "Value"
            cboCarField.DataSource = vpList13
            cboCarField.SelectedItem = Nothing


            ' Setting cboParkImageAlign.SelectedIndex just below raises SelectedIndexChanged,
            ' which lays out the parking preview. SelectionChangeCommitted fires only for user
            ' changes, so loading does not write the alignment back into lbls(1).
            txtParkImage.Text = lbls(1).ImagePath
            'Issue 940
            cboParkImageAlign.SelectedIndex = lbls(1).ImageAlignment

            chkParkingBarcodeAlignMid.Checked = lbls(1).BarcodeAlignment
            cbParkingBarVert.Checked = lbls(1).BarcodeVertical


        Catch ex As Exception

            ' Reports the exception message with this method as its location. The caller learns of
            ' the failure only through the False result.
            HandleError(ex.Message, 0, "subfrmSetup:LoadLabelFieldData()", 0, False)
            Return False

        End Try

        ' Reached only when the Try block finished without an exception.
        Return True

    End Function


    ''' <summary>
    ''' Stacks the six parking combos vertically, each placed below the previous one by that combo's
    ''' own height, and moves the logo to match the chosen alignment. Case 0 puts the labels at x 10
    ''' with the logo to the right, case 1 puts the labels at x 147 with the logo on the left, case
    ''' 2 puts a wide logo above the labels, and case 3 puts it below them. Any other index,
    ''' including -1, moves nothing.
    ''' </summary>
    Private Sub cboParkImageAlign_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParkImageAlign.SelectedIndexChanged

        ' Top of the first combo. For example, with 21-pixel combos in case 0, the tops fall at
        ' 14, 35, 56, 77, 98 and 119.
        Dim iDeltaY As Integer = 14

        Select Case cboParkImageAlign.SelectedIndex


            Case 0
                cboParkLabel1.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel1.Height
                cboParkLabel2.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel2.Height
                cboParkLabel3.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel3.Height
                cboParkLabel4.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel4.Height
                cboParkLabel5.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel5.Height
                cboParkLabel6.Location = New Point(10, iDeltaY)


                pbParkLogo.Location = New Point(313, 37)
                pbParkLogo.Size = New Size(130, 120)

            Case 1
                cboParkLabel1.Location = New Point(147, iDeltaY)
                iDeltaY += cboParkLabel1.Height
                cboParkLabel2.Location = New Point(147, iDeltaY)
                iDeltaY += cboParkLabel2.Height
                cboParkLabel3.Location = New Point(147, iDeltaY)
                iDeltaY += cboParkLabel3.Height
                cboParkLabel4.Location = New Point(147, iDeltaY)
                iDeltaY += cboParkLabel4.Height
                cboParkLabel5.Location = New Point(147, iDeltaY)
                iDeltaY += cboParkLabel5.Height
                cboParkLabel6.Location = New Point(147, iDeltaY)

                pbParkLogo.Location = New Point(10, 37)
                pbParkLogo.Size = New Size(130, 120)

            Case 2
                ' Starts the stack lower to clear the banner logo placed at y 6 with height 40,
                ' which ends at 46.
                iDeltaY = 50
                cboParkLabel1.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel1.Height
                cboParkLabel2.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel2.Height
                cboParkLabel3.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel3.Height
                cboParkLabel4.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel4.Height
                cboParkLabel5.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel5.Height
                cboParkLabel6.Location = New Point(10, iDeltaY)


                pbParkLogo.Location = New Point(10, 6)
                pbParkLogo.Size = New Size(430, 40)

            Case 3
                cboParkLabel1.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel1.Height
                cboParkLabel2.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel2.Height
                cboParkLabel3.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel3.Height
                cboParkLabel4.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel4.Height
                cboParkLabel5.Location = New Point(10, iDeltaY)
                iDeltaY += cboParkLabel5.Height
                cboParkLabel6.Location = New Point(10, iDeltaY)

                ' With 21-pixel combos, the last one starts at 119 and ends at 140, leaving the
                ' banner at 160 clear below the text.
                pbParkLogo.Location = New Point(10, 160)
                pbParkLogo.Size = New Size(430, 40)

        End Select


    End Sub

    ''' <summary>
    ''' Only a user's commit updates the stored alignment, and the index is narrowed to Short for
    ''' ImageAlignment. Together with SelectedIndexChanged, the preview layout and the stored value
    ''' stay in step.
    ''' </summary>
    Private Sub cboParkImageAlign_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParkImageAlign.SelectionChangeCommitted
        lbls(1).ImageAlignment = CShort(cboParkImageAlign.SelectedIndex)
    End Sub

#End Region


End Class
