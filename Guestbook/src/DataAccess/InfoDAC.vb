' Reads, upserts and deletes rows of the Info table, each mapped to a Types.Info with Id, Name,
' Type, DisplayOrder and Message. Both Load overloads return rows sorted by DisplayOrder, and one
' of them leaves out a given type. Save writes a list by trying an UPDATE per item and inserting
' when none matched. Load and Save report errors to HandleError and rethrow, while Delete shows
' the message in a message box and returns normally.
Imports System.Data.SqlClient

Namespace DataAccess

    Public NotInheritable Class InfoDAC
        ''' <summary>
        ''' Returns every Info row in DisplayOrder; an empty table gives an empty list.
        ''' </summary>
        Public Shared Function Load() As List(Of Types.Info)
            Dim listInfo As New List(Of Types.Info)
            Dim comm As New SqlCommand("Select * From Info Order by DisplayOrder")

            Try

                comm.Connection = ConnectionManager.GetConnection()
                Dim reader As SqlDataReader = comm.ExecuteReader()
                If reader.HasRows Then
                    While reader.Read
                        Dim inf As New Types.Info
                        inf.Id = reader.Item("Id")
                        inf.Name = reader.Item("Name")
                        inf.Type = reader.Item("Type")
                        inf.DisplayOrder = reader.Item("DisplayOrder")
                        inf.Message = reader.Item("Message")
                        listInfo.Add(inf)
                    End While
                End If
                reader.Close()

                Return listInfo
            Catch sqlex As SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, sqlex.StackTrace, 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Throw
            Finally
                comm.Connection.Close()
                comm.Dispose()
            End Try

        End Function

        ''' <summary>
        ''' Same as Load but skips rows whose Type equals escapetype. For example, passing one type
        ''' returns the messages of all other types, still in display order.
        ''' </summary>
        Public Shared Function Load(ByVal escapetype As Types.Info.InfoType) As List(Of Types.Info)
            Dim listInfo As New List(Of Types.Info)
            Dim comm As New SqlCommand("Select * From Info where type <> @type Order By DisplayOrder")

            Try

                comm.Parameters.AddWithValue("@type", escapetype)
                comm.Connection = ConnectionManager.GetConnection()
                Dim reader As SqlDataReader = comm.ExecuteReader()
                If reader.HasRows Then
                    While reader.Read
                        Dim inf As New Types.Info
                        inf.Id = reader.Item("Id")
                        inf.Name = reader.Item("Name")
                        inf.Type = reader.Item("Type")
                        inf.DisplayOrder = reader.Item("DisplayOrder")
                        inf.Message = reader.Item("Message")
                        listInfo.Add(inf)
                    End While
                End If
                reader.Close()

                Return listInfo
            Catch sqlex As SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, sqlex.StackTrace, 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Throw
            Finally
                comm.Connection.Close()
                comm.Dispose()
            End Try

        End Function

        ''' <summary>
        ''' Upserts each item in list order on one connection. An UPDATE by Id runs first, and when
        ''' it matches no row the same parameters feed an INSERT, so new and existing items can be
        ''' saved together. Rows whose items are absent from the list stay in the table, so removing
        ''' them takes Delete.
        ''' </summary>
        Public Shared Sub Save(ByVal lInfo As List(Of Types.Info))
            Dim comm As New SqlCommand
            Dim comText As String

            Try

                comm.Connection = ConnectionManager.GetConnection()

                For Each inf As Types.Info In lInfo
                    comm.Parameters.AddWithValue("@Id", inf.Id)
                    comm.Parameters.AddWithValue("@Name", inf.Name)
                    comm.Parameters.AddWithValue("@Type", inf.Type)
                    comm.Parameters.AddWithValue("@Order", inf.DisplayOrder)
                    comm.Parameters.AddWithValue("@Msg", inf.Message)

                    comText = "Update Info Set Name=@Name,Type=@Type,Message=@Msg,DisplayOrder=@Order WHERE Id = @Id"
                    comm.CommandText = comText
                    Dim i As Integer = comm.ExecuteNonQuery()

                    ' i is the number of rows the UPDATE matched, and 0 means the Id is new. The
                    ' INSERT then writes the Id supplied by the caller.
                    If i <= 0 Then
                        comText = "Insert into Info (Id,Name,Type,Message,DisplayOrder) Values (@Id,@Name,@Type,@Msg,@Order)"
                        comm.CommandText = comText
                        comm.ExecuteNonQuery()
                    End If

                    ' Clearing after each item lets the next item add the same five parameter
                    ' names afresh.
                    comm.Parameters.Clear()

                Next

            Catch sqlex As SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, sqlex.StackTrace, 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Throw
            Finally
                comm.Connection.Close()
                comm.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the row whose Id matches inf.Id; an Id with no row deletes nothing and raises no
        ''' error. Failures are shown with MsgBox and not rethrown, so callers cannot tell whether
        ''' the delete happened.
        ''' </summary>
        Public Shared Sub Delete(ByVal inf As Types.Info)
            Dim comm As New SqlCommand
            Dim comText As String

            Try

                comm.Connection = ConnectionManager.GetConnection()

                comm.Parameters.AddWithValue("@Id", inf.Id)
                comText = "Delete From Info WHERE Id = @Id"
                comm.CommandText = comText
                comm.ExecuteNonQuery()

                comm.Parameters.Clear()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                If comm.Connection IsNot Nothing Then comm.Connection.Close()
                comm.Dispose()
            End Try
        End Sub
    End Class

End Namespace
