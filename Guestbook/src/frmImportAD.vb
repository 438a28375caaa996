' Loads directory users into a list of new employees for the chosen company, keeps a per-company
' skip list of user names in the EmployeeSkip table, and saves what is left through
' EmployeeDAC.SaveFromAD. The skip rows go into ds when the form opens and whenever a company is
' picked, and a directory load drops every user name found among them. The shared lEmployee list
' feeds the AD grid, and its order has to match the grid rows because adding skips looks employees
' up by row index. Adding or removing skips writes the table and the in-memory rows together, and
' removing one reruns the directory load.
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports Microsoft.VisualBasic.MsgBoxStyle

Public Class frmImportAD
    ''' <summary>
    ''' Skip rows of the selected company; its first table backs EmployeeSkipBindingSource, and
    ''' btnAdd appends rows to it so the skip grid shows new entries without a reload.
    ''' </summary>
    Dim ds As DataSet

    ''' <summary>
    ''' Shared, so the loaded list outlives a single form and is seen by every instance until the
    ''' next directory load clears it; btnOk saves whatever it holds at that moment.
    ''' </summary>
    Private Shared lEmployee As New List(Of Types.Employee)

    Private Sub frmImportAD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the companies of the location named in My.Settings.Location are offered.
        CompanyBindingSource.DataSource = DataAccess.LocationDAC.Location(My.Settings.Location).Companies
        ' Under Mono a combo listing several companies shows the first but selects none; the one
        ' shown is made the selected one.
        cboCompany.SelectedIndex = CompanyBindingSource.Position
        If cboCompany.SelectedItem IsNot Nothing Then
            ' The skip list is loaded for the company now selected, so later directory loads
            ' filter against that company's rows.
            ds = GetData(DirectCast(cboCompany.SelectedItem, Types.Company).ID)
            EmployeeSkipBindingSource.DataSource = ds.Tables(0)
            ' Bound again, the grid lays its columns out for the skip table rather than for the
            ' Employee type it was bound to at design time.
            SkipDataGridView.DataSource = Nothing
            SkipDataGridView.DataSource = EmployeeSkipBindingSource
        End If
    End Sub


    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
    End Sub

    ''' <summary>
    ''' Binds the same way as the load and asks for a single match; any completed search, even one
    ''' that finds nothing, is reported as success, and only an exception reports failure.
    ''' </summary>
    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Cursor = Cursors.WaitCursor
        Dim ldapPath As String = GetLDAPPath()
        Dim Entry As DirectoryEntry = Nothing
        Try
            If chkLogin.Checked Then
                Entry = New System.DirectoryServices.DirectoryEntry(ldapPath, txtUName.Text, txtPWord.Text)
            Else
                Entry = New System.DirectoryServices.DirectoryEntry(ldapPath)
            End If
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Return
        End Try
        Dim search As New DirectorySearcher(Entry)
        Try
            ' Sixty-second limit on the client side of the search.
            Dim timeOut As New TimeSpan(0, 0, System.Convert.ToInt32(60))
            search.ClientTimeout = timeOut
            ' Here the filter text is always applied, while the load applies it only when
            ' chkFilter is checked.
            search.Filter = txtFilter.Text
        Catch ex As Exception
            MsgBox(ex.Message, Exclamation)
            Cursor = Cursors.Arrow
            Return
        End Try
        Try
            Dim oRes As SearchResult = search.FindOne
            MsgBox(My.Resources.MSG_AD_SUCCESSCONNECT, Information)
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Cursor = Cursors.Arrow
            Return
        Catch ex As Exception
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Cursor = Cursors.Arrow
            Return
        End Try
        Cursor = Cursors.Arrow
    End Sub
    Function GetLDAPPath() As String
        Dim ldapPath As String = ""
        'change LADP Path to dc style
        Dim sWord() = txtADSchemaPath.Text.Split("."c)
        Dim sResult As String = ""
        For i = 0 To sWord.GetLength(0) - 1
            If sResult = "" Then
                sResult = sResult & "dc=" & sWord(i)
            Else
                sResult = sResult & ",dc=" & sWord(i)
            End If
        Next
        If chkSchema.Checked Then
            ldapPath = "LDAP://" & txtADSchemaPath.Text
        End If
        Return ldapPath
    End Function

    ''' <summary>
    ''' Rebuilds lEmployee from every directory match, leaving out entries without a user name and
    ''' those already in the selected company's skip list, then rebinds the AD grid to it.
    ''' </summary>
    Private Sub btnLoadFromAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFromAD.Click
        Cursor = Cursors.WaitCursor
        Dim ldapPath As String = GetLDAPPath()
        Dim Entry As DirectoryEntry = Nothing
        Try
            If chkLogin.Checked Then
                Entry = New System.DirectoryServices.DirectoryEntry(ldapPath, txtUName.Text, txtPWord.Text)
            Else
                Entry = New System.DirectoryServices.DirectoryEntry(ldapPath)
            End If
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Return
        End Try
        Dim search As New DirectorySearcher(Entry)
        Try
            Dim timeOut As New TimeSpan(0, 0, System.Convert.ToInt32(60))
            search.ClientTimeout = timeOut
            ' A nonzero page size makes the searcher fetch results page by page, so matches beyond
            ' the server's per-query limit are still returned.
            search.PageSize = 1000
            If chkFilter.Checked Then
                search.Filter = txtFilter.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, Exclamation)
            Cursor = Cursors.Arrow
            Return
        End Try
        Try
            ' Cleared first so a reload replaces the list instead of appending duplicates.
            lEmployee.Clear()
            For Each oRes As SearchResult In search.FindAll
                Dim emp As New Types.Employee
                emp.UserName = CStr(oRes.GetDirectoryEntry.Properties("samAccountName").Value)
                ' A missing samAccountName comes back as Nothing, which compares equal to an empty
                ' string, so the userPrincipalName is used instead.
                If emp.UserName = "" Then
                    emp.UserName = CStr(oRes.GetDirectoryEntry.Properties("userPrincipalName").Value)
                End If
                emp.EmployeeNo = CStr(oRes.GetDirectoryEntry.Properties("employeeID").Value)
                emp.Name = CStr(oRes.GetDirectoryEntry.Properties("displayname").Value)
                emp.FirstName = CStr(oRes.GetDirectoryEntry.Properties("givenName").Value)
                emp.LastName = CStr(oRes.GetDirectoryEntry.Properties("sn").Value)
                emp.Department = CStr(oRes.GetDirectoryEntry.Properties("department").Value)
                emp.Title = CStr(oRes.GetDirectoryEntry.Properties("title").Value)
                emp.Phone = CStr(oRes.GetDirectoryEntry.Properties("telephonenumber").Value)
                emp.HomePhone = CStr(oRes.GetDirectoryEntry.Properties("homephone").Value)
                emp.Mobile = CStr(oRes.GetDirectoryEntry.Properties("mobile").Value)
                emp.MailAddress = CStr(oRes.GetDirectoryEntry.Properties("mail").Value)
                emp.WebAddress = CStr(oRes.GetDirectoryEntry.Properties("wwwHomePage").Value)
                ' Fixed values for every imported entry; each one also gets a fresh GUID and
                ' barcode, so loading the same user twice yields different ids.
                emp.RegFunction = 2
                emp.Barcode = Types.Barcodes.CreateBarCodeID()
                emp.RegDate = Now
                emp.InDate = Nothing
                emp.OutDate = Nothing
                emp.Id = System.Guid.NewGuid.ToString
                emp.Status = 2
                emp.CompanyId = DirectCast(cboCompany.SelectedItem, Types.Company).ID
                ' Entries that have neither account name are dropped; the rest are kept only when
                ' the skip source, holding the selected company's rows, has no matching UserId.
                If emp.UserName <> "" Then
                    If EmployeeSkipBindingSource.Find("UserId", emp.UserName) < 0 Then
                        lEmployee.Add(emp)
                    End If
                End If
            Next
            ' The same list object is reused, and a plain List raises no change notifications, so
            ' the source is cleared and set again to make the grid show the new contents.
            If EmployeeBindingSource.DataSource Is Nothing Then
                EmployeeBindingSource.DataSource = lEmployee
            Else
                EmployeeBindingSource.DataSource = Nothing
                EmployeeBindingSource.DataSource = lEmployee
            End If
        Catch ex As ArgumentException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Cursor = Cursors.Default
            Return
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Cursor = Cursors.Default
            Return
        Catch ex As Exception
            MsgBox(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message, Exclamation)
            Cursor = Cursors.Default
            Return
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form first and then saves each listed employee in turn; a failed save is reported
    ''' and the remaining employees are still tried.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
        For Each emp As Types.Employee In lEmployee
            Try
                DataAccess.EmployeeDAC.SaveFromAD(emp)
            Catch ex As Exception
                MsgBox(My.Resources.ERR_DB_UNABLETO_SAVE & Environment.NewLine & ex.Message, Exclamation)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Swaps the skip list for the newly chosen company; the directory list already loaded is not
    ''' filtered again until the next load.
    ''' </summary>
    Private Sub cboCompany_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.SelectionChangeCommitted
        If cboCompany.SelectedItem IsNot Nothing Then
            ds = GetData(DirectCast(cboCompany.SelectedItem, Types.Company).ID)
            If EmployeeSkipBindingSource.DataSource Is Nothing Then
                EmployeeSkipBindingSource.DataSource = ds.Tables(0)
            Else
                EmployeeSkipBindingSource.DataSource = Nothing
                EmployeeSkipBindingSource.DataSource = ds.Tables(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes each selected AD row to EmployeeSkip under its own company id, mirrors it into the
    ''' in-memory skip table, and takes it off the directory list.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim lRemoveEmp As New List(Of Types.Employee)
        Dim cmd As New SqlCommand("Insert into EmployeeSkip Values (@Id,@Company,@Name)")
        cmd.Parameters.Add("@Id", SqlDbType.VarChar)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar)
        cmd.Parameters.Add("@Name", SqlDbType.VarChar)
        Dim i As Integer
        Try
            cmd.Connection = DataAccess.ConnectionManager.GetConnection

            For i = 0 To ADDataGridView.SelectedRows.Count - 1
                ' Grid row index equals list index only while the grid shows lEmployee in its own
                ' order.
                Dim emp As Types.Employee = lEmployee(ADDataGridView.SelectedRows(i).Index)
                Try
                    cmd.Parameters("@Id").Value = emp.UserName
                    cmd.Parameters("@Company").Value = emp.CompanyId
                    ' VB treats an empty string as equal to Nothing, so both an empty and a
                    ' missing name are stored as NULL.
                    cmd.Parameters("@Name").Value = IIf(emp.Name = Nothing, DBNull.Value, emp.Name)
                    cmd.ExecuteNonQuery()
                    ' The same row is added to ds so the skip grid and later Find calls see it
                    ' without querying the table again.
                    Dim row As DataRow = ds.Tables(0).NewRow
                    row("UserId") = emp.UserName
                    row("Name") = emp.Name
                    row("Company") = DirectCast(cboCompany.SelectedItem, Types.Company).ID
                    ds.Tables(0).Rows.Add(row)
                    ' Removal waits until after the loop, because taking items out of lEmployee
                    ' now would shift the indexes the remaining selected rows rely on.
                    lRemoveEmp.Add(emp)
                Catch ex As SqlException
                    ' A failed insert is reported through HandleError and the loop goes on; that
                    ' employee stays in the directory list.
                    HandleError(ex.Message, ex.ErrorCode, "frmImportAD.AddSkip()", 1, False)
                Catch ex As Exception
                    HandleError(ex.Message, 0, "frmImportAD.AddSkip()", 0, False)
                End Try
            Next
        Finally
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
        For Each emp As Types.Employee In lRemoveEmp
            lEmployee.Remove(emp)
        Next
        EmployeeBindingSource.DataSource = Nothing
        EmployeeBindingSource.DataSource = lEmployee
    End Sub

    ''' <summary>
    ''' Deletes each selected skip row from the table and from the binding source, then reloads from
    ''' the directory.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim cmd As New SqlCommand("Delete From EmployeeSkip Where UserId = @Id and Company = @Company")
        cmd.Parameters.Add("@Id", SqlDbType.VarChar)
        cmd.Parameters.Add("@Company", SqlDbType.VarChar)
        Try
            cmd.Connection = DataAccess.ConnectionManager.GetConnection
            For Each row As DataGridViewRow In SkipDataGridView.SelectedRows

                Try
                    ' The first and third cells of the skip grid row are taken as user id and
                    ' company.
                    cmd.Parameters("@Id").Value = row.Cells(0).Value
                    cmd.Parameters("@Company").Value = row.Cells(2).Value
                    cmd.ExecuteNonQuery()
                    Me.EmployeeSkipBindingSource.RemoveAt(row.Index)
                Catch ex As SqlException
                    HandleError(ex.Message, ex.ErrorCode, "frmImportAD.RemoveSkip()", 1, False)
                Catch ex As Exception
                    HandleError(ex.Message, 0, "frmImportAD.RemoveSkip()", 0, False)
                End Try
            Next
        Finally
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
        ' Rerunning the load lets users who were just removed from the skip list appear again in
        ' the directory list.
        btnLoadFromAD_Click(sender, e)
    End Sub
    Private Function GetData() As DataSet
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Try
            da.SelectCommand = New SqlCommand("Select * From EmployeeSkip")
            da.SelectCommand.Connection = DataAccess.ConnectionManager.GetConnection
            da.Fill(ds)
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "frmImportAD.GetData()", 1, False)
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmImportAD.GetData()", 0, False)
        Finally
            If da.SelectCommand.Connection IsNot Nothing Then da.SelectCommand.Connection.Close()
            da.Dispose()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Reads the skip rows of one company into a new DataSet; errors go to HandleError and the
    ''' DataSet is returned as far as it was filled.
    ''' </summary>
    Private Function GetData(ByVal comp As String) As DataSet
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Try
            da.SelectCommand = New SqlCommand("Select * From EmployeeSkip Where Company = @Company")
            ' A Nothing company id is sent as an empty string.
            da.SelectCommand.Parameters.Add("@Company", SqlDbType.VarChar).Value = If(comp, "")
            da.SelectCommand.Connection = DataAccess.ConnectionManager.GetConnection
            da.Fill(ds)
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "frmImportAD.GetData()", 1, False)
        Catch ex As Exception
            HandleError(ex.Message, 0, "frmImportAD.GetData()", 0, False)
        Finally
            ' Closing here releases the connection whether the fill succeeded or not.
            If da.SelectCommand.Connection IsNot Nothing Then da.SelectCommand.Connection.Close()
            da.Dispose()
        End Try
        Return ds
    End Function
End Class
