' Issues visit barcodes from a counter row (ID 1) in the Barcode table and keeps VisitInfo
' barcodes unique. NextKey reserves a number in a serializable transaction, skipping any value
' already used in VisitInfo, and stores it as the new counter. NextTempKey only previews counter
' plus increment without reserving it. Reset renumbers all visits from 1000 and resets the
' counter. Every method closes the shared connection in Finally, so the caller must open it again
' before each call.
Imports System.Data.SqlClient
Namespace Types
Public Class KeyGenerator

    Private Connection As SqlConnection
    Private keyName As String
    Private nextId As Long
    Private maxId As Long
    Private incrementBy As Short

    Public Sub New(ByVal con As SqlConnection, ByVal key As String, ByVal increment As Short)
        Connection = con
        keyName = key
        incrementBy = increment
        ' maxId is still zero when the constructor runs, so nextId always starts at -1.
        nextId = IIf(maxId = 0, -1, Nothing)
    End Sub

    Public Function NextTempKey() As Long
        readTempId()
        Return nextId
    End Function

    Public Function NextKey() As Long
        reserveIds()
        Return nextId
    End Function


    Public Sub Reset()
        ' Each returned (Barcode, ID) row gets a new barcode, so an ID that appears with two
        ' barcodes is renumbered twice.
        Dim checkQuery As New SqlCommand("Select Distinct(Barcode), ID from VisitInfo", Connection)
        Dim trans As SqlTransaction = checkQuery.Connection.BeginTransaction(IsolationLevel.Serializable)
        Dim lastId As Long = 1000
        Try
            checkQuery.Transaction = trans
            Dim adapter As New SqlDataAdapter(checkQuery)
            Dim ds As New DataSet("Visits")
            adapter.Fill(ds)

            For Each dr As DataRow In ds.Tables(0).Rows()
                ' With an increment of 1 and three rows, the barcodes become 1001, 1002 and 1003,
                ' and the counter is set to 1003.
                lastId += incrementBy
                checkQuery.CommandText = "Update VisitInfo Set Barcode = @Bar Where ID = @ID"
                checkQuery.Parameters.AddWithValue("@Bar", lastId)
                checkQuery.Parameters.AddWithValue("@ID", dr("ID"))
                checkQuery.ExecuteNonQuery()
                checkQuery.Parameters.Clear()
            Next

            checkQuery.CommandText = "UPDATE Barcode SET nextID = @newKey Where ID = @ID"
            checkQuery.Parameters.AddWithValue("@newKey", lastId)
            checkQuery.Parameters.AddWithValue("@ID", 1)
            checkQuery.ExecuteNonQuery()

            trans.Commit()

        Catch ex As Exception
            ' On failure every update is rolled back and the error is shown instead of thrown, so
            ' callers cannot tell that the reset failed.
            trans.Rollback()
            MsgBox(ex.Message & System.Environment.NewLine & "Next Id: " & lastId)
        Finally
            Connection.Close()
            trans.Dispose()
            checkQuery.Dispose()
        End Try
    End Sub

    Private Sub reserveIds()
        Dim checkQuery As New SqlCommand("SELECT nextId FROM Barcode WHERE ID = @ID", Connection)
        Dim reservedId As Long
        checkQuery.Parameters.AddWithValue("@ID", 1)

        ' id table should be locked until this connection finishes
        Dim orderReader As SqlDataReader
        ' BeginTransaction throws if the connection is closed, so it must be open on entry.
        Dim trans As SqlTransaction = checkQuery.Connection.BeginTransaction(IsolationLevel.Serializable)

        Try
            checkQuery.Transaction = trans
            ' get the next id from the database
            orderReader = checkQuery.ExecuteReader()
            ' With no counter row reservedId stays 0, and the first candidate is incrementBy.
            If orderReader.HasRows Then
                While orderReader.Read()
                    reservedId = orderReader.GetInt64(0)
                    Exit While
                End While
            End If
            orderReader.Close()

            ' insure that reservedId represents the highest id reserved
            Dim firstId As Long = reservedId + incrementBy
            reservedId = reservedId + incrementBy
            checkQuery.Parameters.Clear()

            'Check that reservedId is not currently being used
            checkQuery.CommandText = "Select count(*) from VisitInfo Where Barcode = @nextId"
            checkQuery.Parameters.AddWithValue("@NextId", reservedId)

            ' Example: counter 1005, increment 1, and barcodes 1006 and 1007 already in VisitInfo
            ' give candidates 1006, 1007 and then 1008, which is stored and returned.
            While checkQuery.ExecuteScalar() > 0
                'If we found it, keep trying until we get a Unused barcode
                reservedId = reservedId + incrementBy
                checkQuery.Parameters("@NextId").Value = reservedId
            End While

            ' now that we know we're getting a new id, update the
            ' id table
            'reset query
            checkQuery.Parameters.Clear()
            checkQuery.CommandText = "UPDATE Barcode SET nextID = @newKey Where ID = @ID"
            checkQuery.Parameters.AddWithValue("@newKey", reservedId)
            checkQuery.Parameters.AddWithValue("@ID", 1)
            checkQuery.ExecuteNonQuery()

            nextId = reservedId
            ' maxId keeps the first candidate tried, before any used barcodes were skipped.
            maxId = firstId
            trans.Commit()
        Catch ex As Exception
            ' The rollback leaves the counter unchanged and nextId keeps its old value, because
            ' both are set only after all queries succeed.
            trans.Rollback()
            Throw
        Finally
            Connection.Close()
            trans.Dispose()
            checkQuery.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This read runs without a transaction or lock and does not look at VisitInfo, so a later
    ''' NextKey can return a different number.
    ''' </summary>
    Private Sub readTempId()
        ' this command used to get the current id
        Dim checkQuery As New SqlCommand("SELECT nextId FROM Barcode WHERE ID = @ID", Connection)

        Dim currentId As Long

        Try
            checkQuery.Parameters.AddWithValue("@ID", 1)

            ' execute the command against the database
            Dim orderReader As SqlDataReader

            orderReader = checkQuery.ExecuteReader()

            If orderReader.HasRows Then
                While orderReader.Read()
                    currentId = orderReader.GetInt64(0)
                    Exit While
                End While
            End If

            orderReader.Close()
            ' Example: a stored counter of 1005 with increment 1 previews 1006.
            nextId = currentId + incrementBy
        Catch ex As Exception
            Throw
        Finally
            Connection.Close()
            checkQuery.Dispose()
        End Try

    End Sub

End Class
End Namespace
