' Loads, replaces and deletes saved searches in the SEARCHES table, mapping each row to a
' Types.Search and back. Each method gets its own connection from ConnectionManager and closes it
' in a Finally block. Failures are not thrown. Instead the method returns False, puts the message
' in the shared LastError and passes it to HandleError. LastError is never cleared on success, so
' it holds only the latest failure from any caller.
Namespace DataAccess
    Public NotInheritable Class SearchDAC
        Public Shared LastError As String

        ''' <summary>
        ''' The ByRef list is replaced before the query runs, so after a failure the caller holds an
        ''' empty or partly filled list. An empty table still returns True with an empty list.
        ''' </summary>
        Public Shared Function LoadSearches(ByRef col As List(Of Types.Search)) As Boolean
            col = New List(Of Types.Search)()
            Dim MySearch As Types.Search
            Dim sSQL As String = "select * from SEARCHES order by Name"
            Dim cmd As New SqlClient.SqlCommand(sSQL)
            Dim dr As SqlClient.SqlDataReader
            Try
                Try
                    cmd.Connection = ConnectionManager.GetConnection
                    dr = cmd.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read
                            MySearch = New Types.Search
                            With MySearch
                                .Id = Tools.Safe(dr, "Id")
                                .Name = Tools.Safe(dr, "Name")
                                ' The stored options text is parsed by the search itself; this is
                                ' the reverse of the OptionsToString call used by SaveSearch.
                                .OptionsFromString(Tools.Safe(dr, "SearchOptions"))
                                .SQLCommandText = Tools.Safe(dr, "SearchString")
                            End With
                            col.Add(MySearch)
                        End While
                    End If
                    dr.Close()
                    Return True
                Catch ex As SqlClient.SqlException
                    LastError = ex.Message
                    HandleError(ex.Message, ex.ErrorCode, "EntryHolder:LoadSearches()", 1, False)
                    Return False
                Catch ex As Exception
                    LastError = ex.Message
                    HandleError(ex.Message, 0, "EntryHolder:LoadSearches()", 0, False)
                    Return False
                End Try
            Finally
                ' Connection stays Nothing when GetConnection failed, hence the check before
                ' closing.
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Saves by deleting any row with the same Id and inserting a fresh one inside one
        ''' transaction, so an existing search is overwritten and a new one is added by the same
        ''' path.
        ''' </summary>
        Public Shared Function SaveSearch(theSearch As Types.Search) As Boolean
            Dim sSQL As String
            ' The insert has no column list, so its values must stay in the table's column order:
            ' Id, Name, options, then SQL text.
            sSQL = "insert into SEARCHES " & _
                 " values(@Id,@Name,@Options,@SQL)"
            Dim cmd As New SqlClient.SqlCommand("delete from Searches where id=@Id")
            ' Nothing values are sent as empty strings. All four parameters are added now because
            ' the same command later runs the insert.
            cmd.Parameters.AddWithValue("@Id", If(theSearch.Id, ""))
            cmd.Parameters.AddWithValue("@Name", If(theSearch.Name, ""))
            cmd.Parameters.AddWithValue("@Options", If(theSearch.OptionsToString, ""))
            cmd.Parameters.AddWithValue("@SQL", If(theSearch.SQLCommandText, ""))
            Dim tx As SqlClient.SqlTransaction = Nothing
            Try
                cmd.Connection = ConnectionManager.GetConnection
                tx = cmd.Connection.BeginTransaction()
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                ' Changing CommandText keeps the parameter collection, so the insert reuses the
                ' values bound above, while the delete referenced only @Id.
                cmd.CommandText = sSQL
                cmd.ExecuteNonQuery()
                tx.Commit()
                Return True
            Catch ex As SqlClient.SqlException
                LastError = ex.Message
                HandleError(ex.Message, ex.ErrorCode, "EntryHolder:SaveSearch()", 1, False)
                Return False
            Catch ex As Exception
                SaveSearch = False
                LastError = ex.Message
                HandleError(ex.Message, 0, "EntryHolder:SaveSearch()", 0, False)
            Finally
                ' After a successful Commit the transaction's Connection is Nothing, so this
                ' Rollback runs only when an error stopped the work, and it undoes the delete as
                ' well.
                If tx IsNot Nothing AndAlso tx.Connection IsNot Nothing Then tx.Rollback()
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Returns True even when no row had that Id, since the affected row count is ignored.
        ''' </summary>
        Public Shared Function DeleteSearch(sId As String) As Boolean
            Dim cmd As New SqlClient.SqlCommand("delete from Searches where id=@Id")
            cmd.Parameters.AddWithValue("@Id", If(sId, ""))
            Try
                cmd.Connection = ConnectionManager.GetConnection
                cmd.ExecuteNonQuery()
                Return True
            Catch ex As SqlClient.SqlException
                LastError = ex.Message
                HandleError(ex.Message, ex.ErrorCode, "EntryHolder:DeleteSearch()", 1, False)
                Return False
            Catch ex As Exception
                LastError = ex.Message
                HandleError(ex.Message, 0, "EntryHolder:DeleteSearch()", 0, False)
                Return False
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

    End Class
End Namespace
