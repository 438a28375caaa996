' Reads and writes meeting rooms and their bookings in SQL Server through ADO.NET. It turns rows
' of the Rooms table, and of RoomBooking joined to Rooms, into Room and Appointment objects. Each
' public method takes a connection from ConnectionManager, runs one parameterised command, or an
' update followed by an insert for the saves, and closes the connection in a Finally block. The
' booking readers differ only in their WHERE clause and sort order, and each one marks bookings as
' Locked by comparing the owner with the current user. Read and save failures are logged with
' HandleError and rethrown, while the delete methods log them and return False.
Imports Guestbook.Components.Calendar
Imports System.Data.SqlClient
Imports Guestbook.Utilities

Namespace DataAccess
''' <summary>
''' Holds only Shared members, so callers use it without an instance, and NotInheritable stops it
''' being extended.
''' </summary>
Public NotInheritable Class RoomBookingDAC

#Region " Fields "

    ''' <summary>
    ''' Replaced with a new adapter at the start of each GetList call and disposed in that call's
    ''' Finally block, so no value carries over between calls. Because it is Shared, all callers use
    ''' the same field.
    ''' </summary>
    Private Shared RoomsDataAdapter As SqlDataAdapter
    ''' <summary>
    ''' Like RoomsDataAdapter, but every GetBookingList overload overwrites it. Each overload
    ''' disposes it before returning, so its value is only meaningful during a single read.
    ''' </summary>
    Private Shared RoomBookingsDataAdapter As SqlDataAdapter


#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Builds a detached DataSet whose single table, "Rooms", uses the column layout that
    ''' DefineRoomTableSchema sets out.
    ''' </summary>
    Private Shared Function CreateRoomDataSet() As DataSet
        Dim ds As New DataSet()
        Dim t As DataTable = ds.Tables.Add("Rooms")
        DefineRoomTableSchema(t)
        Return ds
    End Function

    ''' <summary>
    ''' Id is a string primary key, so adding a second row with the same Id to this table throws.
    ''' Capasity is a Short here, while the insert and update parameters in CreateDataAdapter send
    ''' it as Int.
    ''' </summary>
    Private Shared Sub DefineRoomTableSchema(ByVal table As DataTable)
        Dim idCol As DataColumn = table.Columns.Add("Id", GetType(String))
        Dim col As DataColumn
        col = table.Columns.Add("Name", GetType(String))
        col = table.Columns.Add("Description", GetType(String))
        col = table.Columns.Add("Capasity", GetType(Short))
        table.PrimaryKey = New DataColumn() {idCol}
    End Sub

    ''' <summary>
    ''' Booking counterpart of CreateRoomDataSet, with a single table named "Bookings".
    ''' </summary>
    Private Shared Function CreateBookingDataSet() As DataSet
        Dim ds As New DataSet()
        Dim t As DataTable = ds.Tables.Add("Bookings")
        DefineBookingTableSchema(t)
        Return ds
    End Function

    ''' <summary>
    ''' These column names (Room, Start, Ends) differ from the RoomBooking columns that the readers
    ''' use (RoomId, Startdate, Enddate), so this table cannot be filled column-for-column from
    ''' those queries.
    ''' </summary>
    Private Shared Sub DefineBookingTableSchema(ByVal table As DataTable)
        Dim idCol As DataColumn = table.Columns.Add("Id", GetType(String))
        Dim col As DataColumn
        col = table.Columns.Add("Room", GetType(String))
        col = table.Columns.Add("Subject", GetType(String))
        col = table.Columns.Add("Start", GetType(DateTime))
        col = table.Columns.Add("Ends", GetType(DateTime))
        table.PrimaryKey = New DataColumn() {idCol}
    End Sub

    ''' <summary>
    ''' Builds a SqlDataAdapter for the Rooms table with all four commands. The insert, update and
    ''' delete parameters take their values from DataRow columns through SourceColumn, so an adapter
    ''' Update call maps each row state to the matching statement. No connection is assigned here,
    ''' so the caller must set one before using the adapter.
    ''' </summary>
    Private Shared Function CreateDataAdapter(ByVal s As Room) As SqlDataAdapter

        Dim da As New SqlDataAdapter()
        Dim sqlString As String = MakeSelectSQLString(s)

        da.SelectCommand = New SqlCommand(sqlString)
        da.SelectCommand.CommandType = CommandType.Text

        sqlString = MakeInsertSQLString()


        da.InsertCommand = New SqlCommand(sqlString)
        da.InsertCommand.CommandType = CommandType.Text

        ' Each SourceColumn must match a column name from DefineRoomTableSchema, including the
        ' spelling "Capasity"; otherwise the adapter cannot fill the parameter from the row.
        da.InsertCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
        da.InsertCommand.Parameters.Add("@Desc", SqlDbType.VarChar, 50).SourceColumn = "Description"
        da.InsertCommand.Parameters.Add("@Name", SqlDbType.VarChar, 50).SourceColumn = "Name"
        da.InsertCommand.Parameters.Add("@Cap", SqlDbType.Int).SourceColumn = "Capasity"

        sqlString = MakeUpdateSQLString()

        da.UpdateCommand = New SqlCommand(sqlString)
        da.UpdateCommand.CommandType = CommandType.Text
        da.UpdateCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
        da.UpdateCommand.Parameters.Add("@Desc", SqlDbType.VarChar, 50).SourceColumn = "Description"
        da.UpdateCommand.Parameters.Add("@Cap", SqlDbType.Int).SourceColumn = "Capasity"
        da.UpdateCommand.Parameters.Add("@Name", SqlDbType.VarChar, 50).SourceColumn = "Name"

        sqlString = MakeDeleteSQLString()

        da.DeleteCommand = New SqlCommand(sqlString)
        da.DeleteCommand.CommandType = CommandType.Text
        ' The delete matches only on Id, so the primary key alone decides which row is removed.
        da.DeleteCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"

        Return da
    End Function

    ''' <summary>
    ''' The Room argument does not change the text. The result always selects every room, sorted by
    ''' name.
    ''' </summary>
    Private Shared Function MakeSelectSQLString(ByVal s As Room) As String
        Dim sb As New System.Text.StringBuilder()
        sb.Append("Select Rooms.Id ,Rooms.Name, Rooms.Description, Rooms.Capasity From Rooms ")

        sb.Append(" Order by Rooms.Name")
        Return sb.ToString()
    End Function

    Private Shared Function MakeInsertSQLString() As String
        Dim sb As New System.Text.StringBuilder()
        sb.Append("Insert into Rooms (Id, Name, Description, Capasity) values (@Id, @Name, @Desc, @Cap)")

        Return sb.ToString()
    End Function

    Private Shared Function MakeUpdateSQLString() As String
        Dim sb As New System.Text.StringBuilder()
        sb.Append("Update Rooms Set Name= @Name, Description=@Desc, Capasity=@Cap Where Id = @Id")

        Return sb.ToString()
    End Function

    Private Shared Function MakeDeleteSQLString() As String
        Dim sb As New System.Text.StringBuilder()
        sb.Append("Delete From Rooms Where Id = @Id")

        Return sb.ToString()
    End Function
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Returns a list whose first entry is always a placeholder room named "Alle" with no Id,
    ''' followed by every stored room in name order. An empty table therefore still yields a list
    ''' with one element.
    ''' </summary>
    Public Shared Function GetList() As List(Of Room)
        Dim col As New List(Of Room)
        Dim el As New Room
        el.Id = Nothing
        el.Name = "Alle"
        col.Add(el)

        ' Uses the adapter only as a holder for its SelectCommand. The rows are streamed with a
        ' data reader, not filled into a DataSet.
        RoomsDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From Rooms Order By Name"))
        Try
            ' ExecuteReader is called right after this without opening the connection, so
            ' GetConnection must return a connection that is already open.
            RoomsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    el = New Room
                    el.Id = rs("Id")
                    el.Name = rs("Name")
                    ' A NULL Description becomes "" and a NULL Capasity becomes 0. These are the
                    ' same defaults that Save turns back into NULL, so a stored room survives a
                    ' read-and-save round trip unchanged.
                    el.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    el.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            ' The error is logged and then rethrown with Throw, which keeps the original stack
            ' trace, so the caller still sees the failure.
            HandleError(ex.Message, ex.ErrorCode, "RoomDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "RoomDAC.GetData()", 0, False)
            Throw
        Finally
            ' This runs on both the success and the error path, so the connection is returned even
            ' when the read throws.
            RoomsDataAdapter.SelectCommand.Connection.Close()
            RoomsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Performs an upsert. It tries an update by Id first and inserts only when no row was
    ''' affected. Both statements reuse the same parameter values, so the inserted row gets exactly
    ''' the values the update would have written.
    ''' </summary>
    Public Shared Sub Save(ByVal el As Room)
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = ConnectionManager.GetConnection

            cmd.CommandText = "Update Rooms set Name = @Name, Description = @Desc, Capasity = @Cap Where Id = @Id"

            cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
            cmd.Parameters.Add("@Desc", SqlDbType.VarChar, 50, "Description")
            cmd.Parameters.Add("@Cap", SqlDbType.Int, 8, "Capasity")
            cmd.Parameters.Add("@Name", SqlDbType.VarChar, 100, "Name")

            ' An empty Id is replaced by a newly generated GUID string. The update then finds no
            ' row, and the insert stores the room under that GUID. The GUID is not written back to
            ' el, so the caller's object keeps its empty Id.
            cmd.Parameters("@Id").Value = IIf(el.Id = "", Guid.NewGuid.ToString, el.Id)
            cmd.Parameters("@Desc").Value = IIf(el.Description = "", DBNull.Value, el.Description)
            cmd.Parameters("@Name").Value = IIf(el.Name = "", DBNull.Value, el.Name)
            ' An empty Name or Description, or a Capasity of 0, is stored as NULL. GetList turns
            ' these back into "", "" and 0.
            cmd.Parameters("@Cap").Value = IIf(el.Capasity = 0, DBNull.Value, el.Capasity)

            ' ExecuteNonQuery returns the number of rows affected, so 0 means no room with this Id
            ' exists yet.
            If cmd.ExecuteNonQuery <= 0 Then
                'This means the Update sql did not update any records, so we need to Insert the element
                cmd.CommandText = "Insert into Rooms (Id,Name,Description,Capasity) Values(@Id,@Name,@Desc,@Cap)"
                cmd.ExecuteNonQuery()
            End If
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "Rooms.Save()", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "Rooms.Save()", 0, False)
            Throw
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one room by Id. Errors are logged but not rethrown, so the Boolean result is the
    ''' caller's only sign of failure.
    ''' </summary>
    Public Shared Function DeleteRoom(ByVal id As String) As Boolean
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = ConnectionManager.GetConnection()

            cmd.CommandText = "Delete From Rooms Where Id = @Id"

            cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")

            ' An empty id is swapped for a new GUID string, so an empty argument is never sent to
            ' the server as the key.
            cmd.Parameters("@Id").Value = IIf(id = "", Guid.NewGuid.ToString, id)

            cmd.ExecuteNonQuery()

            ' True is returned even when no row matched, because the affected-row count is not
            ' checked.
            Return True
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "Room.Delete()", 1, False)
            Return False
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "Room.Delete()", 0, False)
            Return False
        Finally
            ' The Nothing check keeps this Finally block from throwing when GetConnection itself
            ' failed before the connection was assigned.
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns every booking, in start-date order. Each booking carries a Room that is rebuilt from
    ''' the joined Rooms columns on the same row.
    ''' </summary>
    Public Shared Function GetBookingList() As List(Of Appointment)
        Dim col As New List(Of Appointment)

        ' With Select *, the reader holds both RoomBooking and Rooms columns. rs("Id") is read by
        ' name, so which table's Id it returns depends on how the reader resolves the duplicated
        ' column name.
        RoomBookingsDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Order By RoomBooking.Startdate"))
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    Dim rom As New Room
                    ' RoomId comes from the booking row, while Name, Description and Capasity come
                    ' from the joined room. An inner join drops any booking whose RoomId has no
                    ' matching room.
                    rom.Id = rs("RoomId")
                    rom.Name = rs("Name")
                    rom.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    rom.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))

                    el.Id = rs("Id")
                    el.Rom = rom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    ' A NULL OwnerId is treated as belonging to the user currently running the
                    ' program.
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    ' A booking owned by another user is locked, unless that owner is
                    ' "calendaradmin". Worked cases: owner "b" seen by user "a" gives True Xor
                    ' False, so it is locked. Owner "a" seen by user "a" gives False Xor False, so
                    ' it stays open. Owner "calendaradmin" seen by user "a" gives True Xor True,
                    ' so it stays open. Locked is only ever set to True here, never cleared.
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Returns the bookings for one room, in start-date order. The room is filtered by its Id, so
    ''' rom.Id must be set.
    ''' </summary>
    Public Shared Function GetBookingList(ByVal rom As Room) As List(Of Appointment)
        Dim col As New List(Of Appointment)
        Dim comm As New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Where RoomBooking.RoomId = @Room Order By RoomBooking.Startdate")
        comm.Parameters.AddWithValue("@Room", rom.Id)
        RoomBookingsDataAdapter = New SqlDataAdapter(comm)
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    el.Id = rs("Id")
                    ' Every booking here points to the caller's own Room instance, not a copy
                    ' built from the row. Later changes to rom are therefore visible through each
                    ' returned appointment.
                    el.Rom = rom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Returns the bookings that start or end on the calendar day of dato, sorted by room. A
    ''' booking that starts the day before and ends the day after is not returned, because neither
    ''' endpoint falls on that day.
    ''' </summary>
    Public Shared Function GetBookingList(ByVal dato As Date) As List(Of Appointment)
        Dim col As New List(Of Appointment)
        ' AND binds tighter than OR, so this reads as (start has the same day-of-year and year) OR
        ' (end has the same day-of-year and year). Comparing day-of-year together with the year
        ' keeps the same date in another year from matching.
        Dim comm As New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Where ((DatePart(dy,RoomBooking.Startdate) = DatePart(dy,@start) And DatePart(yyyy,RoomBooking.Startdate) = Datepart(yyyy,@Start)) Or Datepart(dy,RoomBooking.Enddate) = Datepart(dy,@End) And DatePart(yyyy,RoomBooking.Enddate) = Datepart(yyyy,@End)) Order By RoomBooking.RoomId")
        ' Date drops the time of day, so only the calendar day of dato affects the DatePart
        ' comparisons.
        comm.Parameters.AddWithValue("@Start", dato.Date)
        comm.Parameters.AddWithValue("@End", dato.Date)
        RoomBookingsDataAdapter = New SqlDataAdapter(comm)
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    Dim rom As New Room
                    rom.Id = rs("RoomId")
                    rom.Name = rs("Name")
                    rom.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    rom.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))

                    el.Id = rs("Id")
                    el.Rom = rom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Returns the bookings whose start or end falls inside the range, sorted by room. A booking
    ''' that begins before starting and ends after ending is not returned.
    ''' </summary>
    Public Shared Function GetBookingList(ByVal starting As Date, ByVal ending As Date) As List(Of Appointment)
        Dim col As New List(Of Appointment)
        ' BETWEEN includes both bounds. Because both parameters are truncated to midnight, @End is
        ' the very start of the ending day. For example, a booking that starts at 10:00 on that
        ' day is after @End, so it matches only if its end falls inside the range.
        Dim comm As New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Where (RoomBooking.Startdate Between @start And @End) Or (RoomBooking.Enddate Between @Start And @End) Order By RoomBooking.RoomId")
        comm.Parameters.AddWithValue("@Start", starting.Date)
        comm.Parameters.AddWithValue("@End", ending.Date)
        RoomBookingsDataAdapter = New SqlDataAdapter(comm)
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    Dim rom As New Room
                    rom.Id = rs("RoomId")
                    rom.Name = rs("Name")
                    rom.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    rom.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))

                    el.Id = rs("Id")
                    el.Rom = rom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Same day filter as GetBookingList(dato), limited to a single room. Unlike
    ''' GetBookingList(rom), each result gets a new Room read from the row.
    ''' </summary>
    Public Shared Function GetBookingList(ByVal rom As Room, ByVal dato As Date) As List(Of Appointment)
        Dim col As New List(Of Appointment)
        ' The outer parentheses around the two date tests make the RoomId condition apply to both
        ' of them, not just to the end-date test.
        Dim comm As New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Where ((DatePart(dy,RoomBooking.Startdate) = DatePart(dy,@start) And DatePart(yyyy,RoomBooking.Startdate) = Datepart(yyyy,@Start)) Or Datepart(dy,RoomBooking.Enddate) = Datepart(dy,@End) And DatePart(yyyy,RoomBooking.Enddate) = Datepart(yyyy,@End)) And RoomBooking.RoomId = @Room Order By RoomBooking.RoomId")
        comm.Parameters.AddWithValue("@Start", dato.Date)
        comm.Parameters.AddWithValue("@End", dato.Date)
        comm.Parameters.AddWithValue("@Room", rom.Id)
        RoomBookingsDataAdapter = New SqlDataAdapter(comm)
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    Dim myrom As New Room
                    myrom.Id = rs("RoomId")
                    myrom.Name = rs("Name")
                    myrom.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    myrom.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))

                    el.Id = rs("Id")
                    el.Rom = myrom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Same range filter as GetBookingList(starting, ending), limited to one room, with the same
    ''' midnight truncation of both bounds.
    ''' </summary>
    Public Shared Function GetBookingList(ByVal rom As Room, ByVal starting As Date, ByVal ending As Date) As List(Of Appointment)
        Dim col As New List(Of Appointment)
        ' The date tests are wrapped together before the AND, so a booking from another room
        ' cannot match through either date branch.
        Dim comm As New SqlCommand("Select * From RoomBooking Inner Join Rooms on RoomBooking.RoomId = Rooms.Id Where ((RoomBooking.Startdate Between @start And @End) Or (RoomBooking.Enddate Between @Start And @End)) And RoomBooking.RoomId = @Room Order By RoomBooking.RoomId")
        comm.Parameters.AddWithValue("@Start", starting.Date)
        comm.Parameters.AddWithValue("@End", ending.Date)
        comm.Parameters.AddWithValue("@Room", rom.Id)
        RoomBookingsDataAdapter = New SqlDataAdapter(comm)
        Try
            RoomBookingsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            Dim rs As SqlDataReader = RoomBookingsDataAdapter.SelectCommand.ExecuteReader()
            If rs.HasRows() Then
                Do While rs.Read
                    Dim el As New Appointment

                    Dim myrom As New Room
                    myrom.Id = rs("RoomId")
                    myrom.Name = rs("Name")
                    myrom.Description = IIf(rs("Description") Is DBNull.Value, "", rs("Description"))
                    myrom.Capasity = IIf(rs("Capasity") Is DBNull.Value, 0, rs("Capasity"))

                    el.Id = rs("Id")
                    el.Rom = myrom
                    el.Title = rs("Subject")
                    el.StartDate = rs("Startdate")
                    el.EndDate = rs("Enddate")
                    el.Message = IIf(rs("Message") Is DBNull.Value, "", rs("Message"))
                    el.Owner = IIf(rs("OwnerId") Is DBNull.Value, My.User.Name, rs("OwnerId"))
                    If (el.Owner <> My.User.Name Xor el.Owner = "calendaradmin") Then el.Locked = True
                    col.Add(el)
                Loop
            End If
            rs.Close()
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "BookingDAC.GetData()", 1, False)
            Throw
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "BookingDAC.GetData()", 0, False)
            Throw
        Finally
            RoomBookingsDataAdapter.SelectCommand.Connection.Close()
            RoomBookingsDataAdapter.Dispose()
        End Try
        Return col
    End Function

    ''' <summary>
    ''' Upserts a booking. It first updates by Id and, if nothing changed, inserts a new row without
    ''' an Id. The generated Id is not read back, so el.Id stays 0 after an insert.
    ''' </summary>
    Public Shared Sub Save(ByVal el As Appointment)
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = ConnectionManager.GetConnection

            cmd.CommandText = "Update RoomBooking set RoomId = @Room, Subject = @Sub, Message = @Msg, Startdate = @Start, " & _
                              "Enddate = @End, OwnerId = @Owner Where Id = @Id"

            cmd.Parameters.Add("@Id", SqlDbType.Int, 8, "Id")
            cmd.Parameters.Add("@Room", SqlDbType.VarChar, 50, "RoomId")
            cmd.Parameters.Add("@Sub", SqlDbType.VarChar, 50, "Subject")
            cmd.Parameters.Add("@Msg", SqlDbType.Text, 1000, "Message")
            cmd.Parameters.Add("@Start", SqlDbType.DateTime, 8, "Startdate")
            cmd.Parameters.Add("@End", SqlDbType.DateTime, 8, "Enddate")
            cmd.Parameters.Add("@Owner", SqlDbType.VarChar, 50, "OwnerId")

            ' An Id of 0 is sent as NULL, and "Id = NULL" matches no row under standard SQL
            ' comparison rules. A new appointment therefore always falls through to the insert.
            cmd.Parameters("@Id").Value = IIf(el.Id = 0, DBNull.Value, el.Id)
            ' The booking's room Id, title, message and owner are sent as NULL when empty, and the
            ' dates are sent as NULL when equal to Date.MinValue. el.Rom must not be Nothing, or
            ' this line throws before anything is written.
            cmd.Parameters("@Room").Value = IIf(el.Rom.Id = "", DBNull.Value, el.Rom.Id)
            cmd.Parameters("@Sub").Value = IIf(el.Title = "", DBNull.Value, el.Title)
            cmd.Parameters("@Msg").Value = IIf(el.Message = "", DBNull.Value, el.Message)
            cmd.Parameters("@Start").Value = IIf(el.StartDate = Date.MinValue, DBNull.Value, el.StartDate)
            cmd.Parameters("@End").Value = IIf(el.EndDate = Date.MinValue, DBNull.Value, el.EndDate)
            cmd.Parameters("@Owner").Value = IIf(el.Owner = "", DBNull.Value, el.Owner)

            ' Zero affected rows means either that the Id was 0 or that no booking with this Id
            ' exists.
            If cmd.ExecuteNonQuery <= 0 Then
                'This means the Update sql did not update any records, so we need to Insert the element
                cmd.Parameters.RemoveAt("@Id")
                cmd.CommandText = "Insert into RoomBooking (RoomId,Subject,Message,Startdate,Enddate,OwnerId) Values(@Room,@Sub,@Msg,@Start,@End,@Owner)"
                cmd.ExecuteNonQuery()
            End If
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "Bookings.Save()", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "Bookings.Save()", 0, False)
            Throw
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one booking by Id. Like DeleteRoom, it logs errors without rethrowing and reports
    ''' them by returning False.
    ''' </summary>
    Public Shared Function DeleteBooking(ByVal id As String) As Boolean
        Dim cmd As New SqlCommand
        Try
            cmd.Connection = ConnectionManager.GetConnection()

            cmd.CommandText = "Delete From RoomBooking Where Id = @Id"

            ' The Id is sent as VarChar, while Save sends a booking Id as Int. The server converts
            ' the text to the column's type when comparing.
            cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")

            cmd.Parameters("@Id").Value = IIf(id = "", Guid.NewGuid.ToString, id)

            cmd.ExecuteNonQuery()

            ' A successful call returns True whether or not a row was actually removed.
            Return True
        Catch ex As SqlException
            HandleError(ex.Message, ex.ErrorCode, "Appointment.Delete()", 1, False)
            Return False
        Catch ex1 As Exception
            HandleError(ex1.Message, 0, "Appointment.Delete()", 0, False)
            Return False
        Finally
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

#End Region

End Class
End Namespace
