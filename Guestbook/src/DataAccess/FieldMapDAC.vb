' Reads and rewrites the FieldMap table, where each row pairs a map Name with one FieldIndex.
' LoadNames and the parameterless LoadIndex return the distinct names and indexes. LoadIndex(Name)
' returns the indexes stored under one name. Lagre replaces a name's rows with the StoreIndex of
' each in-use field. Each method builds its own SqlCommand on a connection from
' ConnectionManager.GetConnection, then closes that command's connection and disposes the command
' in Finally.
Imports System.Data.SqlClient

Namespace DataAccess

    Public Class FieldMapDAC

        ''' <summary>
        ''' Distinct returns each name once even though a name has one row per mapped index, and an
        ''' empty table gives an empty list. Errors go to HandleError and are then rethrown, so
        ''' callers see the original exception.
        ''' </summary>
        Public Shared Function LoadNames() As List(Of String)
            Dim comm As New SqlCommand
            comm.CommandText = "Select Distinct(Name) From FieldMap"
            Dim retList As New List(Of String)

            Try
                Dim conn As SqlConnection = ConnectionManager.GetConnection()
                comm.Connection = conn

                Dim reader As SqlDataReader = comm.ExecuteReader()
                If reader.HasRows Then
                    While reader.Read()
                        retList.Add(reader.Item("Name"))
                    End While
                End If
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, 0, "FieldMap.Load()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldMap.Load()", 0, False)
                Throw
            Finally
                comm.Connection.Close()
                comm.Dispose()
            End Try

            Return retList

        End Function

        ''' <summary>
        ''' Returns every FieldIndex used by any map, each once. Unlike LoadNames, errors are
        ''' reported to HandleError but not rethrown, so a failure returns whatever was read before
        ''' it, often an empty list.
        ''' </summary>
        Public Shared Function LoadIndex() As List(Of Integer)
            Dim comm As New SqlCommand
            comm.CommandText = "Select Distinct(FieldIndex) From FieldMap"
            Dim retList As New List(Of Integer)

            Try
                Dim conn As SqlConnection = ConnectionManager.GetConnection()
                comm.Connection = conn

                Dim reader As SqlDataReader = comm.ExecuteReader()
                If reader.HasRows Then
                    While reader.Read()
                        retList.Add(reader.Item("FieldIndex"))
                    End While
                End If
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, 0, "FieldMap.Load()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldMap.Load()", 0, False)
            Finally
                ' The Nothing check covers a failure in GetConnection before any connection was
                ' assigned to the command.
                If comm.Connection IsNot Nothing Then comm.Connection.Close()
                comm.Dispose()
            End Try

            Return retList

        End Function

        ''' <summary>
        ''' Returns the indexes stored under one Name, one entry per row. In VB, Name = "" is also
        ''' true for Nothing, so an empty or missing Name returns an empty list before any database
        ''' work. Errors are reported and swallowed, as in the parameterless overload.
        ''' </summary>
        Public Shared Function LoadIndex(ByVal Name As String) As List(Of Integer)
            Dim comm As New SqlCommand
            comm.CommandText = "Select FieldIndex From FieldMap Where Name = @Name"
            Dim retList As New List(Of Integer)
            If Name = "" Then Return retList

            Try
                Dim conn As SqlConnection = ConnectionManager.GetConnection()
                comm.Connection = conn
                comm.Parameters.AddWithValue("@Name", Name)

                Dim reader As SqlDataReader = comm.ExecuteReader()
                If reader.HasRows Then
                    While reader.Read()
                        retList.Add(reader.Item("FieldIndex"))
                    End While
                End If
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, 0, "FieldMap.Load()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldMap.Load()", 0, False)
            Finally
                If comm.Connection IsNot Nothing Then comm.Connection.Close()
                comm.Dispose()
            End Try

            Return retList

        End Function

        ''' <summary>
        ''' All rows for Name are deleted first. When fields is given, one (Name, StoreIndex) row is
        ''' then inserted per field whose IsInUse is set. For example, fields with store indexes 3
        ''' and 7 in use and 5 unused leave exactly the rows (Name,3) and (Name,7). Passing Nothing
        ''' removes the map and blanks FieldMap on every Button row that named it.
        ''' </summary>
        Public Shared Sub Lagre(ByVal Name As String, ByVal fields As List(Of Types.Field))
            If Name = "" Then Exit Sub

            Dim comm As New SqlCommand("Delete From FieldMap Where Name = @Name")
            Try
                comm.Connection = ConnectionManager.GetConnection()

                comm.Parameters.Add("@Name", SqlDbType.VarChar, 50).Value = Name
                comm.ExecuteNonQuery()
                comm.Parameters.Clear()

                If Not fields Is Nothing Then
                    ' The insert names no columns, so its values go by column position: Name
                    ' first, then the index.
                    comm = New SqlCommand("Insert into FieldMap Values(@Name, @Index)")
                    comm.Connection = ConnectionManager.GetConnection()

                    For Each f As Types.Field In fields
                        If f.IsInUse Then
                            comm.Parameters.AddWithValue("@Name", Name)
                            comm.Parameters.AddWithValue("@Index", f.StoreIndex)
                            comm.ExecuteNonQuery()
                            ' Clearing after each execution leaves the command holding exactly one
                            ' @Name and one @Index on the next pass.
                            comm.Parameters.Clear()
                        End If
                    Next
                Else
                    comm = New SqlCommand("Update Button Set FieldMap = '' Where FieldMap = @Name")
                    comm.Connection = ConnectionManager.GetConnection()
                    comm.Parameters.AddWithValue("@Name", Name)
                    comm.ExecuteNonQuery()
                    comm.Parameters.Clear()
                End If
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, 0, "FieldMap.Lagre()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldMap.Lagre()", 0, False)
                Throw
            Finally
                comm.Connection.Close()
                comm.Dispose()
            End Try

        End Sub

    End Class

End Namespace
