' Keeps the rows of the Arrangements table in the shared Arrangements dictionary, keyed by Id.
' Load rebuilds the dictionary from the table and reports failure through its result and
' Lasterror. Save writes every entry back, updating a row or inserting one when no row matched.
' Delete removes one row by Id. Save and Delete log errors and then rethrow them, and neither one
' changes the dictionary.
Imports System.Data.SqlClient

Namespace DataAccess
    Public NotInheritable Class ArrangementDAC
        ''' <summary>
        ''' Filled only by Load. Save iterates it, so Load must have run first.
        ''' </summary>
        Public Shared Arrangements As Dictionary(Of String, Types.Arrangement)
        Public Shared Lasterror As String

        Public Shared Function Load() As Boolean
            ' Replaced before the query runs, so after a failed Load it holds only the rows read
            ' before the error.
            Arrangements = New Dictionary(Of String, Types.Arrangement)
            Dim sqlcmd As New SqlCommand("Select * From Arrangements")

            Try
                sqlcmd.Connection = ConnectionManager.GetConnection()
                Dim reader = sqlcmd.ExecuteReader()

                Dim item As Types.Arrangement
                If reader.HasRows Then
                    Do While reader.Read()
                        item = New Types.Arrangement()
                        item.Id = reader.Item("Id")
                        item.Name = Tools.Safe(reader, "Name")
                        item.Startdate = Tools.SafeDate(reader, "StartDate")
                        item.Stopdate = Tools.SafeDate(reader, "StopDate")
                        ' Add throws on a repeated Id. The general Exception handler catches that,
                        ' and Load returns False.
                        Arrangements.Add(item.Id, item)
                    Loop
                End If
                reader.Close()
                Return True
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
                Lasterror = ex.Message
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Lasterror = ex.Message
                Return False
            Finally
                If sqlcmd.Connection IsNot Nothing Then sqlcmd.Connection.Close()
                sqlcmd.Dispose()
            End Try
        End Function

        Public Shared Sub Save()
            Dim sqlcmd As New SqlCommand()

            Try
                sqlcmd.Connection = ConnectionManager.GetConnection()

                For Each item As Types.Arrangement In Arrangements.Values
                    ' Parameters are added for each entry and cleared at the end of the loop, so
                    ' each arrangement starts with a fresh set.
                    sqlcmd.Parameters.Add("@Id", SqlDbType.VarChar).Value = item.Id
                    sqlcmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = IIf(item.Name Is Nothing, DBNull.Value, DirectCast(item.Name, Object))
                    ' A date equal to the default Date value, midnight with no day set, is written
                    ' as NULL.
                    sqlcmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = IIf(item.Startdate = #12:00:00 AM#, DBNull.Value, DirectCast(item.Startdate, Object))
                    sqlcmd.Parameters.Add("@StopDate", SqlDbType.DateTime).Value = IIf(item.Stopdate = #12:00:00 AM#, DBNull.Value, DirectCast(item.Stopdate, Object))

                    Dim sqlstr As String = "Update Arrangements Set Name = @Name, StartDate = @StartDate, StopDate = @StopDate WHERE Id = @Id"
                    sqlcmd.CommandText = sqlstr

                    ' If there was no update then insert...
                    If sqlcmd.ExecuteNonQuery <= 0 Then
                        ' The insert names no columns, so it relies on the table holding exactly
                        ' Id, Name, StartDate and StopDate, in that order.
                        sqlstr = "Insert into Arrangements Values (@Id,@Name,@StartDate,@StopDate)"
                        sqlcmd.CommandText = sqlstr
                        sqlcmd.ExecuteNonQuery()
                    End If
                    sqlcmd.Parameters.Clear()
                Next

            Catch ex As SqlException
                ' The stack-trace argument carries a fixed method label here.
                HandleError(ex.Message, ex.ErrorCode, "ArrangmentDAC.Save()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "ArrangmentDAC.Save()", 0, False)
                Throw
            Finally
                sqlcmd.Connection.Close()
                sqlcmd.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Deletes by Id only. The entry stays in Arrangements until the caller removes it.
        ''' </summary>
        Public Shared Sub Delete(ByVal arr As Types.Arrangement)
            Dim sqlcmd As New SqlCommand()

            Try
                sqlcmd.Connection = ConnectionManager.GetConnection()

                sqlcmd.Parameters.Add("@Id", SqlDbType.VarChar).Value = arr.Id

                sqlcmd.CommandText = "Delete From Arrangements WHERE Id = @Id"
                sqlcmd.ExecuteNonQuery()
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ArrangmentDAC.Delete()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "ArrangmentDAC.Delete()", 0, False)
                Throw
            Finally
                sqlcmd.Connection.Close()
                sqlcmd.Dispose()
            End Try
        End Sub
    End Class
End Namespace
