' Upgrades the database schema step by step from a given version to MaxVersion by running SQL
' scripts embedded in the assembly. UpdateDatabase picks one script per version number. ExecuteSql
' splits that script into batches at lines beginning with GO and runs them all in one transaction.
' GetScript reads the script text from the manifest resources. Each script commits on its own, so
' a failure leaves earlier steps applied and stops the later ones.
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace DataAccess
    Public NotInheritable Class UpdateDAC
        ''' <summary>
        ''' Highest version this code handles. A database above it triggers
        ''' ObsoleteVersionException, and one at it needs no scripts.
        ''' </summary>
        Private Const MaxVersion As Single = 20

        Public Shared Sub UpdateDatabase(currentVersion As Single)
            Try
                If currentVersion > MaxVersion Then
                    Throw New ObsoleteVersionException(My.Resources.ERR_DB_OLDVERSION)
                End If
                ' CInt rounds to the nearest whole number using banker's rounding, and both bounds
                ' are inclusive. Example: a current version of 18 runs UpdateDB18.sql and
                ' UpdateDB19.sql, then reaches case 20, which does nothing. A version of 20 runs
                ' no scripts at all.
                For i As Integer = CInt(currentVersion) To CInt(MaxVersion)
                    Select Case i
                        ' Version 0, and any negative version through Case Else, stops the update
                        ' before any script runs.
                        Case 0 : Throw New Exception(My.Resources.ERR_DB_CHECKLICENSE)
                        Case 1 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB.sql")
                        Case 2 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB2.sql")
                        Case 3 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB3.sql")
                        Case 4 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB4.sql")
                        Case 5 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB5.sql")
                        Case 6 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB6.sql")
                        Case 7 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB7.sql")
                        Case 8 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB8.sql")
                        Case 9 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB9.sql")
                        Case 10 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB10.sql")
                        Case 11 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB11.sql")
                        Case 12 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB12.sql")
                        Case 13 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB13.sql")
                        Case 14 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB14.sql")
                        Case 15 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB15.sql")
                        Case 16 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB16.sql")
                        Case 17 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB17.sql")
                        Case 18 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB18.sql")
                        Case 19 : ExecuteSql(ConnectionManager.GetConnection, "UpdateDB19.sql")
                        Case 20 'Do nothing, final version
                        Case Else : Throw New Exception(My.Resources.ERR_DB_CHECKLICENSE)
                    End Select
                Next
            Catch ex As ObsoleteVersionException
                ' Every failure is logged and then rethrown, so the caller decides how to react.
                HandleError(ex.Message, 0, "UpdateDatabase()", 1, False)
                Throw
            Catch ex As SqlClient.SqlException
                HandleError(ex.Message, ex.ErrorCode, "UpdateDatabase()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "UpdateDatabase()", 0, False)
                Throw
            End Try
        End Sub

        Private Shared Sub ExecuteSql(sqlCon As SqlClient.SqlConnection, filename As String)
            ' Multiline makes ^ match at each line start, so the script is cut at every line
            ' beginning with GO in any letter case, and those matched letters are dropped.
            Dim r As New Regex("^GO", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
            Dim script As String = GetScript(filename)
            Dim commands() As String = r.Split(script)

            ' Execute SQL statement
            Dim cmd As SqlClient.SqlCommand = sqlCon.CreateCommand()
            cmd.Connection = sqlCon
            Dim tran As SqlClient.SqlTransaction = cmd.Connection.BeginTransaction()
            cmd.Transaction = tran
            For Each var As String In commands
                ' Empty pieces, such as the one before a GO on the first line, are skipped. Pieces
                ' holding only whitespace are still sent.
                If var.Length > 0 Then
                    cmd.CommandText = var
                    cmd.CommandType = CommandType.Text
                    Try
                        cmd.ExecuteNonQuery()
                    Catch ex As SqlClient.SqlException
                        ' Rolling back before rethrowing undoes the batches of this script that
                        ' already ran, so each script is applied whole or not at all.
                        tran.Rollback()
                        Throw
                    Catch ex2 As Exception
                        tran.Rollback()
                        Throw
                    End Try
                End If
            Next
            tran.Commit()
        End Sub

        ' Return the embedded SQL source code
        Private Shared Function GetScript(name As String) As String
            Dim myAssembly As Assembly = Assembly.GetExecutingAssembly()
            ' The resource is looked up as the assembly name, a dot, then the file name. If no
            ' such resource exists, the stream is Nothing and the StreamReader constructor throws,
            ' which reaches the general catch in UpdateDatabase.
            Using s As Stream = myAssembly.GetManifestResourceStream(myAssembly.GetName().Name & "." & name)
                Using sr As StreamReader = New StreamReader(s)
                    Return sr.ReadToEnd()
                End Using
            End Using
        End Function
    End Class
End Namespace
