' Adds a guestbook user: it checks the form, rejects an ID already in the Users table, then sets
' up database access through SQL Server system stored procedures before inserting the Users row
' and closing the form. A Windows (NT) login gets either a database user plus the qsuser role, or,
' for a group, only a server login grant. A SQL login is created in master if missing, then given
' a database user and the qsuser role. Optionally a non-group login is added to the sysadmin
' server role. One SqlCommand on one connection carries every step, switching between master and
' the original database, and no transaction wraps the steps, so work already done stays done if a
' later step throws.
Imports System.Data.SqlClient

Public Class frmAddUser

    ''' <summary>
    ''' Only acts when this button becomes checked; the sibling button's handler sets the opposite
    ''' state. The password boxes are disabled but not cleared.
    ''' </summary>
    Private Sub rbNTAuthorize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNTAuthorize.CheckedChanged
        If rbNTAuthorize.Checked Then
            txtDomain.Enabled = True
            txtPWD.Enabled = False
            txtPWDConfirm.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The domain box is cleared as well as disabled, so switching back to Windows mode starts with
    ''' an empty domain.
    ''' </summary>
    Private Sub rbSQLAuthorize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSQLAuthorize.CheckedChanged
        If rbSQLAuthorize.Checked Then
            txtDomain.Clear()
            txtDomain.Enabled = False
            txtPWD.Enabled = True
            txtPWDConfirm.Enabled = True
        End If
    End Sub

    'Closes form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The untrimmed text is tested here, so an ID of only spaces passes this check and later
        ' becomes an empty string after Trim.
        If ((txtUID.Text = "") Or (txtName.Text = "")) Then
            MsgBox("Du må skrive inn brukernavn og navn!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' This command is reused for every statement below, so each step sets its own CommandText
        ' and CommandType and clears Parameters afterwards, leaving no stale parameters for the
        ' next call.
        Dim cmd As New SqlCommand("Select * From Users")

        Try
            cmd.Connection = Guestbook.DataAccess.ConnectionManager.GetConnection()
            Dim rst As SqlDataReader = cmd.ExecuteReader

            If rst.HasRows Then
                While rst.Read
                    ' Compares the first column with the trimmed ID, and throws
                    ' on a match so the Catch below shows the message and no login or grant is
                    ' attempted.
                    If rst(0) = Trim(txtUID.Text) Then
                        Throw New Exception("Bruker finnes fra før!")
                    End If
                End While
            End If
            rst.Close()

            'If we pass this far, run the SP to add the login to the server
            Dim curDB As String = cmd.Connection.Database

            'Find logon
            Dim logon As String = ""
            ' Receives ExecuteScalar counts through implicit conversion from Object.
            Dim cnt As Integer

            If rbNTAuthorize.Checked Then
                If chkNTGroup.Checked = False Then
                    ' With domain "CORP" and ID "ola" the logon becomes "CORP\ola"; with an empty
                    ' domain it is just "ola".
                    If Trim(txtDomain.Text) = "" Then
                        logon = Trim(txtUID.Text)
                    Else
                        logon = Trim(txtDomain.Text) & "\" & Trim(txtUID.Text)
                    End If

                    cmd.CommandType = CommandType.Text
                    ' No database switch has happened yet, so sysusers is read in the original
                    ' database.
                    cmd.CommandText = "select count(*) from sysusers where name = @name"
                    cmd.Parameters.AddWithValue("@name", Trim(logon))
                    cnt = cmd.ExecuteScalar
                    cmd.Parameters.Clear()

                    ' The role is added only together with the new database user, so an existing
                    ' user is not re-added to qsuser in this branch.
                    If cnt = 0 Then
                        'Make the user into a DB User - sp_grantdbaccess
                        cmd.Connection.ChangeDatabase(curDB)
                        cmd.CommandText = "sp_grantdbaccess"
                        cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        'Add user to qsuser-role - sp_addrolemember
                        cmd.CommandText = "sp_addrolemember"
                        cmd.Parameters.AddWithValue("@rolename", "qsuser")
                        cmd.Parameters.AddWithValue("@membername", Trim(logon))
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                Else 'if logon is a group
                    ' A group must name its domain; the throw lands in the generic Catch, so
                    ' nothing is granted or inserted.
                    If Trim(txtDomain.Text) = "" Then
                        Throw New Exception("Du må angi hvilket domene brukeren tilhører!")
                    Else
                        logon = Trim(txtDomain.Text) & "\" & Trim(txtUID.Text)
                    End If

                    ' For a group only the server login is granted; no database user or role
                    ' membership is created here.
                    cmd.CommandText = "sp_grantlogin"
                    cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                    cmd.Connection.ChangeDatabase(curDB)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                End If

            ElseIf rbSQLAuthorize.Checked Then
                ' Both values are trimmed first, so "abc " and "abc" count as a match.
                If Trim(txtPWD.Text).Equals(Trim(txtPWDConfirm.Text)) Then
                    '1. Create user in master if logon does not exist 
                    curDB = cmd.Connection.Database
                    ' Logins live in master, so the existence check switches there; curDB was
                    ' captured just above so it can be restored.
                    cmd.Connection.ChangeDatabase("master")
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "Select Count(*) from syslogins where loginname = @loginname"
                    cmd.Parameters.AddWithValue("@loginname", Trim(txtUID.Text))
                    cnt = cmd.ExecuteScalar
                    cmd.Parameters.Clear()
                    logon = Trim(txtUID.Text)

                    If cnt = 0 Then
                        ' A password that is blank after trimming is sent as DBNull, creating the
                        ' login with no password.
                        If Trim(txtPWD.Text) = "" Then 'uten passord
                            cmd.CommandText = "sp_addlogin"
                            cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                            cmd.Parameters.AddWithValue("@passwd", DBNull.Value)
                        Else ' with passord
                            cmd.CommandText = "sp_addlogin"
                            cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                            cmd.Parameters.AddWithValue("@passwd", Trim(txtPWD.Text))
                        End If

                        ' The database is switched back before sp_addlogin runs.
                        cmd.Connection.ChangeDatabase(curDB)
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                    '2. Make the user into a DB User - sp_grantdbaccess
                    cmd.Connection.ChangeDatabase(curDB)
                    cmd.CommandText = "select count(*) from sysusers where name = @name"
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("@name", Trim(logon))
                    cnt = cmd.ExecuteScalar
                    cmd.Parameters.Clear()
                    ' A database user is created only if none with this name exists in the
                    ' original database.
                    If cnt = 0 Then
                        cmd.CommandText = "sp_grantdbaccess"
                        cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                    '3. Add user to qsuser-role - sp_addrolemember
                    cmd.CommandText = "sp_addrolemember"
                    ' Unlike the Windows branch, the role is added on every save, even when the
                    ' user already existed.
                    cmd.Parameters.AddWithValue("@rolename", "qsuser")
                    cmd.Parameters.AddWithValue("@membername", Trim(logon))
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                Else
                    Throw New Exception("Passord er feil! Skriv inn passord på nytt!")
                End If
            End If

            ' Group logons are skipped; for other logons the syslogins sysadmin flag is checked in
            ' master so the server role is only added when missing.
            If chkSysAdmin.Checked = True Then
                If chkNTGroup.Checked = False Then
                    cmd.Connection.ChangeDatabase("master")

                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "select count(*) from syslogins where loginname = @loginname and sysadmin = 1"
                    cmd.Parameters.AddWithValue("@loginname", Trim(logon))
                    cnt = cmd.ExecuteScalar
                    cmd.Parameters.Clear()

                    If cnt = 0 Then
                        cmd.Connection.ChangeDatabase(curDB)
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.CommandText = "sp_addsrvrolemember"
                        cmd.Parameters.AddWithValue("@loginame", Trim(logon))
                        cmd.Parameters.AddWithValue("@rolename", "sysadmin")
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If
                End If
            End If

            ' The insert lists no columns, so Users must have exactly two columns in ID, name
            ' order.
            cmd.Connection.ChangeDatabase(curDB)
            cmd.CommandText = "Insert into Users values(@uid, @name)"
            cmd.Parameters.AddWithValue("@uid", Trim(txtUID.Text))
            cmd.Parameters.AddWithValue("@name", Trim(txtName.Text))
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            ' The form closes only when every step succeeded; on any error it stays open with the
            ' message shown.
            Me.Close()
        Catch sqlE As SqlClient.SqlException
            ' SQL errors are logged with their ErrorCode and 1, other exceptions with 0 and 0;
            ' both name AddSQLUser() as the source.
            modError.HandleError(sqlE.Message, sqlE.ErrorCode, "AddSQLUser()", 1, False)
            MsgBox(sqlE.Message, MsgBoxStyle.Exclamation)
        Catch ex As Exception
            modError.HandleError(ex.Message, 0, "AddSQLUser()", 0, False)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The connection is null if GetConnection threw, hence the check before closing.
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Sub
End Class
