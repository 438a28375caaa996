''' <summary>
''' Lets the receptionist pick an earlier visitor whose search fields match what was typed in
''' frmNewManual. The grid shows the distinct search-field values; retVal is the newest visit
''' with exactly those values, read the same way the kiosk reads a recognised visitor.
''' </summary>
Public Class frmSelectVisit

    Public retVal As Types.Entry
    Private dtVisits As DataTable

    Public Sub New(ByVal dt As DataTable, ByVal storeIndex As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        dtVisits = dt
        ' Sorted on the field that was typed in, so the closest matches stand together.
        If dt.Columns.Contains("Value" & storeIndex) Then
            dt.DefaultView.Sort = "Value" & storeIndex
        End If
    End Sub

    Private Sub frmSelectVisit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dgvVisits.DataSource = dtVisits.DefaultView
        For Each col As DataGridViewColumn In dgvVisits.Columns
            For Each fld As Types.Field In fh.Fields
                If col.DataPropertyName = "Value" & fld.StoreIndex Then col.HeaderText = fld.Name
            Next
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click, dgvVisits.DoubleClick
        If dgvVisits.CurrentRow Is Nothing Then Exit Sub
        Dim oBinder As New Data.Bind.DataSourceBinder
        Dim oChosen As New Types.Entry
        oBinder.SetValues(oChosen, CType(dgvVisits.CurrentRow.DataBoundItem, DataRowView).Row, True)
        Try
            Dim cmd As SqlClient.SqlCommand = New Types.Search().MakeSearchCommand(oChosen)
            cmd.Connection = DataAccess.ConnectionManager.GetConnection
            Dim dtVisit As DataTable = DataAccess.VisitsDAC.GetData(cmd).Tables(0)
            If dtVisit.Rows.Count > 0 Then
                retVal = New Types.Entry
                oBinder.SetValues(retVal, dtVisit.Rows(0), False)
            Else
                retVal = oChosen
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmSelectVisit.btnOk_Click()", 0, False)
            MsgBox(PMSG(My.Resources.ERR_DB_LOG_SEARCHFAILED, "") & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
