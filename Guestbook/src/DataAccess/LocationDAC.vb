' Keeps a shared, lazily filled cache of Location objects keyed by Id and keeps it in step with
' the Location table. The parameterless Load empties the cache and refills it from the database,
' attaching each location's companies; the Location and LocationList properties trigger that load
' on first use. Save makes the table match a given list inside one transaction, updating,
' inserting and deleting rows together with dependent companies and employees, and then brings the
' cache in line. Read errors are reported and yield Nothing, while Save rolls back and rethrows.
Imports System.Data.Sqlclient
Imports Guestbook.Types
Namespace DataAccess
Public NotInheritable Class LocationDAC

    ''' <summary>
    ''' Shared cache keyed by Location.Id; Nothing means no load has happened yet, which the
    ''' properties use as their signal to call Load.
    ''' </summary>
    Private Shared dLocations As Dictionary(Of String, Location)
    ''' <summary>
    ''' Reused buffer handed out by LocationList; it is cleared and refilled on each read, so a
    ''' caller holding an earlier result sees it change.
    ''' </summary>
    Private Shared lLocations As List(Of Location)

    Public Shared ReadOnly Property Location(ByVal key As String) As Location
        Get
            ' The dictionary is created before Load, so later calls skip the load even when Load
            ' found no rows; an unknown key throws KeyNotFoundException.
            If dLocations Is Nothing Then
                dLocations = New Dictionary(Of String, Location)
                Load()
            End If
            Return dLocations(key)
        End Get
    End Property

    Public Shared ReadOnly Property LocationList() As List(Of Location)
        Get
            ' Load goes through the Locations getter, which creates the dictionary, so this check
            ' reads the database only on the first call.
            If dLocations Is Nothing Then Load()
            If lLocations Is Nothing Then lLocations = New List(Of Location)
            lLocations.Clear()
            Dim loc As Location
            For Each loc In Locations.Values
                lLocations.Add(loc)
            Next
            Return lLocations
        End Get
    End Property

    Public Shared Property Locations() As Dictionary(Of String, Location)
        Get
            If dLocations Is Nothing Then dLocations = New Dictionary(Of String, Location)
            Return dLocations
        End Get
        Set(ByVal value As Dictionary(Of String, Location))
            If dLocations Is Nothing Then dLocations = New Dictionary(Of String, Location)
            dLocations = value
        End Set
    End Property

    Public Shared Sub Add(ByVal value As Location)
        If dLocations Is Nothing Then dLocations = New Dictionary(Of String, Location)
        ' Dictionary.Add throws ArgumentException when the Id is already cached.
        dLocations.Add(value.Id, value)
    End Sub

    ''' <summary>
    ''' This local list shadows the shared lLocations field; it is what the caller receives,
    ''' separate from the cache.
    ''' </summary>
    Public Shared Function Load() As List(Of Location)
        Dim lLocations As New List(Of Location)
        Dim loc As Location
        ' Clearing first means a failure partway through leaves the cache holding only the rows
        ' read so far.
        Locations.Clear()
        Dim command As SqlCommand = New SqlCommand("Select * From Location")
        Try
            Dim reader As SqlDataReader
            command.Connection = ConnectionManager.GetConnection
            reader = command.ExecuteReader
            If reader.HasRows Then
                While reader.Read
                    loc = New Location(Safe(reader, "Id"))
                    loc.Name = Safe(reader, "Navn")
                    loc.Companies.AddRange(colCompanies.GetList(loc.Id))
                    lLocations.Add(loc)
                    ' A repeated Id throws here; the general handler catches it and the method
                    ' returns Nothing.
                    Locations.Add(loc.Id, loc)
                End While
            End If
            reader.Close()
            Return lLocations
        Catch sqlEx As SqlException
            HandleError(sqlEx.Message, sqlEx.ErrorCode, sqlEx.StackTrace, ErrorLvl.Medium, False)
            LastError = sqlEx.Message
            Return Nothing
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.StackTrace, ErrorLvl.High, False)
            LastError = ex.Message
            Return Nothing
        Finally
            If command.Connection IsNot Nothing Then command.Connection.Close()
            command.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads one location straight from the table without touching the cache; if no row matches,
    ''' the returned Location carries only the given Id.
    ''' </summary>
    Public Shared Function Load(ByVal sLoc As String) As Location
        Dim Sql As String = "Select Navn From Location Where ID = @ID"
        Dim command As SqlCommand = New SqlCommand(Sql)
        command.Parameters.AddWithValue("@ID", sLoc)
        Try
            Dim loc As New Location(sLoc)
            Dim reader As SqlDataReader
            command.Connection = ConnectionManager.GetConnection
            reader = command.ExecuteReader
            If reader.HasRows Then
                While reader.Read
                    loc.Name = Safe(reader, "Navn")
                    loc.Companies.AddRange(colCompanies.GetList(loc.Id))
                End While
            End If
            reader.Close()
            Return loc
        Catch sqlEx As SqlException
            HandleError(sqlEx.Message, sqlEx.ErrorCode, sqlEx.StackTrace, ErrorLvl.Medium, False)
            LastError = sqlEx.Message
            Return Nothing
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.StackTrace, ErrorLvl.High, False)
            LastError = ex.Message
            Return Nothing
        Finally
            If command.Connection IsNot Nothing Then command.Connection.Close()
            command.Dispose()
        End Try
    End Function

    Public Shared Sub Save(ByVal locations As List(Of Location))
        Dim oCommand As SqlCommand = New SqlCommand("Select ID From Location")
        Dim reader As SqlDataReader
        Dim lToDelete As New List(Of String)
        Try
            oCommand.Connection = ConnectionManager.GetConnection
        Catch sqlEx As SqlException
            HandleError(sqlEx.Message, 0, "LocationDAC.Save()", ErrorLvl.Medium, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "LocationDAC.Save()", ErrorLvl.High, False)
            Throw
        End Try
        ' The transaction starts only after the connection is obtained; connection errors are
        ' reported and rethrown before any transaction exists.
        Dim oTransaction As SqlTransaction = oCommand.Connection.BeginTransaction
        oCommand.Transaction = oTransaction
        Try
            Dim Loc As Location
            Dim locId As String
            ' Every stored Id starts as a deletion candidate and is struck off when its update
            ' succeeds. For example, if the table holds A, B and C and the list has A and D, then
            ' A is updated, D is inserted and cached, and B and C are deleted.
            reader = oCommand.ExecuteReader
            If reader.HasRows Then
                While reader.Read
                    lToDelete.Add(reader(0))
                End While
            End If
            reader.Close()
            For Each Loc In locations
                ' Parameters are added per location and cleared afterwards, so each location
                ' starts from an empty collection.
                oCommand.Parameters.Add("@ID", SqlDbType.VarChar, 50, "ID").Value = Loc.Id
                oCommand.Parameters.Add("@Name", SqlDbType.VarChar, 50, "Navn").Value = Loc.Name
                oCommand.CommandText = "Update Location Set Navn = @Name Where ID = @ID"
                ' An update that touches no row means the Id is new, so the same parameters are
                ' reused for an insert.
                If oCommand.ExecuteNonQuery > 0 Then
                    lToDelete.Remove(Loc.Id)
                Else
                    oCommand.CommandText = "Insert into Location (ID,Navn) values (@ID,@Name)"
                    oCommand.ExecuteNonQuery()
                    Add(Loc)
                End If
                oCommand.Parameters.Clear()
            Next
            oCommand.Parameters.Clear()
            For Each locId In lToDelete
                Try
                    oCommand.Parameters.Clear()
                    oCommand.Parameters.AddWithValue("@LocId", locId)
                    ' Employees of the location's companies go first, then the companies, then the
                    ' location itself, so dependent rows are removed before the rows they refer
                    ' to.
                    oCommand.CommandText = "Delete From Employees Where CompanyId in " & _
                        "(Select Id From Company Where LocationId = @LocId)"
                    oCommand.ExecuteNonQuery()
                    oCommand.CommandText = "Delete From Company Where LocationId = @LocId"
                    oCommand.ExecuteNonQuery()
                    oCommand.CommandText = "Delete from Location Where Id = @LocId"
                    oCommand.ExecuteNonQuery()
                Catch sqlEx As SqlException
                    HandleError(sqlEx.Message, sqlEx.ErrorCode, sqlEx.Source, ErrorLvl.Medium, False)
                    Throw
                End Try
            Next
            ' The cache drops deleted ids only after the commit succeeds.
            oTransaction.Commit()
            For Each locId In lToDelete
                LocationDAC.Locations.Remove(locId)
            Next
        Catch sqlEx As SqlException
            ' Any failure in the loops undoes every update, insert and delete made in this call
            ' before the exception is rethrown.
            oTransaction.Rollback()
            HandleError(sqlEx.Message, sqlEx.ErrorCode, sqlEx.StackTrace, ErrorLvl.Medium, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.StackTrace, ErrorLvl.High, False)
            oTransaction.Rollback()
            Throw
        Finally
            If oCommand.Connection.State = ConnectionState.Open Then oCommand.Connection.Close()
            oCommand.Dispose()
            oTransaction.Dispose()
        End Try
    End Sub

End Class
End Namespace
