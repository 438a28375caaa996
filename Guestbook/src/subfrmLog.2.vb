' Routes the guestbook log form's menu, toolstrip, button and grid events to shared routines.
' Check-in, check-out, pre-register and delete all call ChangeSelectedCheckState, each with a
' different Entry.State. The other handlers open the import dialog or call the edit, date, copy
' and print routines.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports Guestbook.Types

Partial Public Class subfrmLog
    Inherits System.Windows.Forms.Form

    Public WithEvents grpFontSize As System.Windows.Forms.GroupBox
    Public WithEvents optFontSize4 As System.Windows.Forms.RadioButton
    Public WithEvents optFontSize3 As System.Windows.Forms.RadioButton
    Public WithEvents optFontSize2 As System.Windows.Forms.RadioButton
    Public WithEvents optFontSize1 As System.Windows.Forms.RadioButton
    Public WithEvents lblCount As System.Windows.Forms.Label

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to this field's events.
    ''' </summary>
    Dim WithEvents oCurrencyManager As CurrencyManager
    Private WithEvents oEntry As Entry

#Region "ListToolStripMenu"


    ''' <summary>
    ''' The main menu and toolstrip items share this handler, so both routes pass
    ''' Entry.State.Departed.
    ''' </summary>
    Private Sub CheckOut_Click(sender As Object, e As System.EventArgs) Handles tsmnuCheckOut.Click, mnuCheckOut.Click
        ChangeSelectedCheckState(Entry.State.Departed)
    End Sub

    ''' <summary>
    ''' The check-in button calls DoNewEmptyCopy instead of changing a state, unlike the check-in
    ''' menu items.
    ''' </summary>
    Private Sub CheckInManually_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckIn.Click
        DoNewEmptyCopy()
    End Sub

    Private Sub mnuCheckIn_Click(sender As Object, e As System.EventArgs) Handles mnuCheckIn.Click, tsmnuCheckIn.Click
        ChangeSelectedCheckState(Entry.State.OnSite)
    End Sub

    Private Sub ImportFromExcel_Click(sender As Object, e As System.EventArgs) Handles btnImport.Click, mnuImport.Click, tsmnuImport.Click
        ' ShowDialog with Me as owner blocks this form until the import dialog closes.
        frmImport.ShowDialog(Me)
    End Sub


    Private Sub MoveToPre_Click(sender As Object, e As System.EventArgs) Handles tsmnuPre.Click, mnuMoveToPre.Click
        ChangeSelectedCheckState(Entry.State.PRENotPresent)
    End Sub

    ''' <summary>
    ''' Double-clicking the grid runs the same DoEdit as the edit and open menu items.
    ''' </summary>
    Private Sub Edit_Click(sender As Object, e As System.EventArgs) Handles ListDataGridView.DoubleClick, mnuEdit.Click, tsmnuOpen.Click
        DoEdit()
    End Sub

    Private Sub SetDateTime_Click(sender As Object, e As EventArgs) Handles tsmnuSetDate.Click, mnuSetDateTime.Click
        SetDateTime()
    End Sub

    ''' <summary>
    ''' Deleting uses the same state change as pre-register, check-in and check-out, with
    ''' Entry.State.Deleted. Any rule added to that routine applies to deletion too.
    ''' </summary>
    Private Sub Delete_Click(sender As Object, e As System.EventArgs) Handles tsmnuDelete.Click, mnuDelete.Click
        ChangeSelectedCheckState(Entry.State.Deleted)
    End Sub

    Private Sub PrintList_Click(sender As Object, e As EventArgs) Handles mnuPrintList.Click, tsmnuPrintList.Click
        ' List printing passes 1 and False.
        PrintList(1, False)
    End Sub


#End Region



    Private Sub PrintLabel_Click(sender As Object, e As EventArgs) Handles mnuPrintLabel.Click, tsmnuPrintLabel.Click
        ' Label printing sets only the first flag.
        PrintLabels(True, False, False)
    End Sub


    Private Sub PrintParking_Click(sender As Object, e As EventArgs) Handles mnuPrintParking.Click, tsmnuPrintParking.Click
        ' Parking printing sets only the second flag.
        PrintLabels(False, True, False)
    End Sub



End Class
