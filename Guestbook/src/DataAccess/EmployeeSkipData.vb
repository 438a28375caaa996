' Reads the EmployeeSkip table into a DataSet, either whole or limited to one company through a
' parameterised query. Each overload builds a SqlDataAdapter around a connection from
' ConnectionManager and fills a fresh DataSet. Any failure is reported to HandleError instead of
' being thrown. The connection is closed in Finally, so the caller always gets back the DataSet in
' whatever state the fill left it.
Imports System
Imports Guestbook.Types
Imports System.Data
Imports System.Data.SqlClient
Imports System.DirectoryServices
Namespace DataAccess
    Public Class EmployeeSkipData

        Public Shared Function GetData() As DataSet
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter()

            Try

                da.SelectCommand = New SqlCommand( _
                 "Select * From EmployeeSkip")
                da.SelectCommand.Connection = ConnectionManager.GetConnection
                da.Fill(ds)

            Catch e As SqlException
                HandleError(e.Message, e.ErrorCode, _
                  "frmImportAD.GetData()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "frmImportAD.GetData()", 0, False)
            Finally
                If da.SelectCommand IsNot Nothing AndAlso da.SelectCommand.Connection IsNot Nothing Then da.SelectCommand.Connection.Close()
                da.Dispose()
            End Try
            Return ds
        End Function
        Public Shared Function GetData(ByVal comp As String) As DataSet
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter()

            Try

                da.SelectCommand = New SqlCommand( _
                 "Select * From EmployeeSkip Where Company = @Company")
                ' A Nothing company is sent as an empty string instead of a database null, so the
                ' filter compares against an empty value rather than matching no row the way
                ' Company = NULL would.
                da.SelectCommand.Parameters.AddWithValue("@Company", If(comp, String.Empty))
                da.SelectCommand.Connection = ConnectionManager.GetConnection
                da.Fill(ds)

            Catch e As SqlException
                HandleError(e.Message, e.ErrorCode, _
                  "frmImportAD.GetData()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "frmImportAD.GetData()", 0, False)
            Finally
                If da.SelectCommand.Connection IsNot Nothing Then da.SelectCommand.Connection.Close()
                da.Dispose()
            End Try
            Return ds
        End Function
    End Class
End Namespace
