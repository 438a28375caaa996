''' <summary>
''' Dialog for choosing pre-registration, check-in and check-out dates and times, where each date
''' and time picker pair is enabled only while its check box is ticked. Reset sets every picker to
''' now, clears the boxes and disables the pickers. The form hides instead of closing, and callers
''' read bCancel afterwards.
''' </summary>
Public Class frmSetDateTime

    ''' <summary>
    ''' Load, Reset, Cancel and an OK with no box ticked all leave this True; only OK with at least
    ''' one ticked box sets it False.
    ''' </summary>
    Public bCancel As Boolean

    Sub Reset()
        bCancel = True
        Me.dtPreDate.Value = Now
        Me.dtInDate.Value = Now
        Me.dtOutDate.Value = Now
        Me.dtPreTime.Value = Now
        Me.dtInTime.Value = Now
        Me.dtOutTime.Value = Now
        chkPre.Checked = False
        chkIn.Checked = False
        chkOut.Checked = False

        EnablePre(False)
        EnableIn(False)
        EnableOut(False)
    End Sub

    Sub EnablePre(ByVal bEnable As Boolean)
        Me.dtPreDate.Enabled = bEnable
        Me.dtPreTime.Enabled = bEnable
    End Sub
    Sub EnableIn(ByVal bEnable As Boolean)
        Me.dtInDate.Enabled = bEnable
        Me.dtInTime.Enabled = bEnable
    End Sub
    Sub EnableOut(ByVal bEnable As Boolean)
        Me.dtOutDate.Enabled = bEnable
        Me.dtOutTime.Enabled = bEnable
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' OK with no box ticked counts as a cancel and also sets DialogResult to Cancel.
        If chkPre.Checked = False And chkIn.Checked = False And chkOut.Checked = False Then
            Me.bCancel = True
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.bCancel = False
        End If
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.bCancel = True
        Me.Hide()

    End Sub

    ''' <summary>
    ''' The Click handlers below copy each check box state into the Enabled state of its date and
    ''' time pickers.
    ''' </summary>
    Private Sub chkPre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPre.Click
        If chkPre.Checked = True Then
            EnablePre(True)
        Else
            EnablePre(False)
        End If
    End Sub

    Private Sub chkIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIn.Click
        If chkIn.Checked = True Then
            EnableIn(True)
        Else
            EnableIn(False)
        End If
    End Sub

    Private Sub chkOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOut.Click
        If chkOut.Checked = True Then
            EnableOut(True)
        Else
            EnableOut(False)
        End If

    End Sub

    Private Sub frmSetDateTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bCancel = True
    End Sub

End Class
