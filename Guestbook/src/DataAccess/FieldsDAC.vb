' Loads the whole Fields table through a SqlDataAdapter into a DataTable named Fields, inside a
' new DataSet, and returns that table. Errors go to HandleError and are rethrown. The adapter's
' connection is closed and the adapter disposed either way.
Imports System.Data.SqlClient

Namespace DataAccess
    Public NotInheritable Class FieldsDAC

        Public Shared Function GetFields() As DataTable
            Dim adp As New SqlDataAdapter
            adp.SelectCommand = New SqlCommand("Select * From Fields")

            Try
                adp.SelectCommand.Connection = ConnectionManager.GetConnection
                Dim ds As New DataSet
                ds.Tables.Add("Fields")

                adp.Fill(ds.Tables("Fields"))
                Return ds.Tables("Fields")

            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, 0, "LoadFields()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "LoadFields()", 0, False)
                Throw
            Finally
                If adp.SelectCommand.Connection IsNot Nothing Then adp.SelectCommand.Connection.Close()
                adp.Dispose()

            End Try

        End Function

    End Class

End Namespace
