' Reads and writes visit records in the VisitInfo table of a SQL Server database through ADO.NET.
' Reads build a DataSet whose single table gets its columns from the in-use entries of fh.Fields.
' That table is filled either from a generated SELECT, filtered by status and, unless arrangements
' are displayed, by the configured location, or from a command the caller builds. Writes take
' three routes: ChangeCheckState runs one status update or delete per Id, SaveEntry and
' SaveEntries upsert whole entries in a transaction by trying an UPDATE and falling back to an
' INSERT, and ExecuteQuery runs any non-query SQL. ChangeCheckState and ExecuteQuery report
' failure as False with the message in LastError, while the other public methods call HandleError
' and rethrow.
Imports System.Text
Imports System.ServiceModel
Imports System.Drawing
Imports LANBETEC.Guestbook.Utilities

Namespace DataAccess

''' <summary>
''' Every member is Shared, so all callers share the same VisitsDataAdapter and LastError.
''' </summary>
Public NotInheritable Class VisitsDAC

    ''' <summary>
    ''' Each GetData and GetDistinctData call replaces this adapter and disposes it in its own
    ''' Finally block, so between calls it refers to a disposed adapter.
    ''' </summary>
    Private Shared VisitsDataAdapter As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the message of the latest failure recorded by ChangeCheckState, SaveEntry, SaveEntries
    ''' or ExecuteQuery. It is never cleared on success, so it is only meaningful right after a call
    ''' has failed.
    ''' </summary>
    Public Shared LastError As String

    ''' <summary>
    ''' Returns a new DataSet with one table named VisitInfo, shaped by DefineVisitInfoTableSchema.
    ''' Both GetData overloads fill Tables(0), so this table must stay the first one added.
    ''' </summary>
    Private Shared Function CreateVisitInfoDataSet() As DataSet
        Dim dsVisitInfo As New DataSet
        Dim data As DataTable
        data = dsVisitInfo.Tables.Add("VisitInfo")
        DefineVisitInfoTableSchema(data)
        Return dsVisitInfo
    End Function

    Private Shared Sub DefineVisitInfoTableSchema(ByVal table As DataTable)
        ' Called before fh.Fields is read, as the SQL builders also do, so the Value columns here
        ' and the column lists in the generated SQL come from the same sequence of calls.
        fh.SetFieldMapping(FieldMapDAC.LoadIndex)
        Dim eID As DataColumn, cID As DataColumn, eNm As DataColumn, cNm As DataColumn, photoImage As DataColumn _
        , idColumn As DataColumn, statusColumn As DataColumn, regDateColumn As DataColumn _
        , inDateColumn As DataColumn, outDateColumn As DataColumn, groupIdColumn As DataColumn _
        , barcodeColumn As DataColumn, magnetColumn As DataColumn, arrangementColumn As DataColumn _
        , GNUsername As DataColumn, GNPassword As DataColumn
        Dim i As Integer
        ' id   
        idColumn = table.Columns.Add("Id", GetType(String))

        ' status
        statusColumn = table.Columns.Add("Status", GetType(Short))
        ' New rows get Status 1 unless it is set. Because AllowDBNull is False, a row whose Status
        ' is set to DBNull breaks the column constraint.
        statusColumn.DefaultValue = 1
        statusColumn.AllowDBNull = False

        ' add image column
        photoImage = table.Columns.Add("img", GetType(Bitmap))

        Dim imgNdaColumn As DataColumn
        ' Adds one string column named Value<StoreIndex> per in-use field; Nothing entries are
        ' skipped. If fields with StoreIndex 2 and 5 are in use, the table gets Value2 and Value5.
        ' These names match the VisitInfo.ValueN columns that the SELECT returns, which lets Fill
        ' put the data in them.
        For i = 0 To fh.Fields.Count - 1
            Dim f As Types.Field = fh.Fields(i)
            If Not f Is Nothing AndAlso f.IsInUse Then
                ' An NDASig field also gets an imgNDA Bitmap column, tagged with the field's
                ' StoreIndex under the extended property key img. A second in-use NDASig field
                ' would make Columns.Add throw DuplicateNameException.
                If f.FieldType = Types.FieldType.NDASig Then
                    imgNdaColumn = table.Columns.Add("imgNDA", GetType(Bitmap))
                    imgNdaColumn.ExtendedProperties.Add("img", f.StoreIndex)
                End If
                table.Columns.Add("Value" & f.StoreIndex, GetType(String))
                ' Employee fields add one column per employee field, named by DisplayName. The
                ' SELECT uses the same name as its alias for Employees.<ColumnName>. Two equal
                ' display names, or one equal to another column name, would throw
                ' DuplicateNameException.
                If f.IsEmployee Then
                    For Each ef As Types.EmployeeField In f.EmployeeFields
                        table.Columns.Add(ef.DisplayName, GetType(String))
                    Next
                End If
            End If
        Next

        'regDate 
        regDateColumn = table.Columns.Add("RegDate", GetType(DateTime))
        ' Now is evaluated once, here. Every row added later without a RegDate therefore gets the
        ' time the schema was built, not the time the row was added.
        regDateColumn.DefaultValue = Now
        regDateColumn.AllowDBNull = False
        'InDate 
        inDateColumn = table.Columns.Add("InDate", GetType(DateTime))
        'OutDate 
        outDateColumn = table.Columns.Add("OutDate", GetType(DateTime))
        'GroupId
        groupIdColumn = table.Columns.Add("GroupId", GetType(String))
        'arrangement
        If My.Settings.DisplayArrangement AndAlso bLicenceArrangementsEnabled Then
            ' Added only when both the DisplayArrangement setting and bLicenceArrangementsEnabled
            ' are true. MakeSelectSQLString selects VisitInfo.Arrangement under the same
            ' condition.
            arrangementColumn = table.Columns.Add("Arrangement", GetType(String))
        End If
        'barcode 
        barcodeColumn = table.Columns.Add("Barcode", GetType(String))
        'magnetic tape code 
        magnetColumn = table.Columns.Add("MagnetCode", GetType(String))
        'Employee   
        eID = table.Columns.Add("EmployeeId", GetType(String))
        ' Employee and Company receive the Name values that the SELECT aliases from the joined
        ' Employees and Company tables.
        eNm = table.Columns.Add("Employee", GetType(String))
        'Company   
        cID = table.Columns.Add("CompanyId", GetType(String))
        cNm = table.Columns.Add("Company", GetType(String))
        GNUsername = table.Columns.Add("GNUsername", GetType(String))
        GNPassword = table.Columns.Add("GNPassword", GetType(String))

        ' With Id as the primary key, Fill merges result rows that share an Id into one DataRow. A
        ' null Id makes Fill fail, because key columns do not allow DBNull.
        table.PrimaryKey = New DataColumn() {idColumn}

    End Sub

    ''' <summary>
    ''' Builds an adapter whose SELECT comes from MakeSelectSQLString(s). Its INSERT, UPDATE and
    ''' DELETE commands are tied to DataTable columns through SourceColumn, so an adapter Update
    ''' would read each parameter from the row column of that name. GetData uses only the
    ''' SelectCommand, through Fill, and then disposes the adapter.
    ''' </summary>
    Private Shared Function CreateDataAdapter(ByVal s As Short) As SqlClient.SqlDataAdapter
        Dim dataAdapter As New SqlClient.SqlDataAdapter
        Dim i As Integer
        Dim strSQL As String = MakeSelectSQLString(s)

        dataAdapter.SelectCommand = New SqlClient.SqlCommand(strSQL)
        dataAdapter.SelectCommand.CommandType = CommandType.Text
        ' @Location is added even when the chosen SELECT text does not contain it; SqlClient
        ' accepts a parameter the text does not use. A Nothing Location setting is sent as an
        ' empty string.
        dataAdapter.SelectCommand.Parameters.AddWithValue("@Location", If(My.Settings.Location, ""))
        strSQL = MakeInsertSQLString()
        dataAdapter.InsertCommand = New SqlClient.SqlCommand(strSQL)
        dataAdapter.InsertCommand.CommandType = CommandType.Text
        ' Parameter names must match the @ placeholders in MakeInsertSQLString. SqlClient binds
        ' parameters by name, so the order of the Add calls does not matter.
        dataAdapter.InsertCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
        dataAdapter.InsertCommand.Parameters.Add("@Status", SqlDbType.TinyInt).SourceColumn = "Status"
        ' Runs again so that this loop sees the same in-use fields that the SQL text built above
        ' iterated over.
        fh.SetFieldMapping(FieldMapDAC.LoadIndex)
        For i = 0 To fh.Fields.Count - 1
            Dim f As Types.Field = fh.Fields(i)
            If Not f Is Nothing AndAlso f.IsInUse Then
                ' Each in-use field gets @Value<StoreIndex>, matching the placeholder
                ' MakeInsertSQLString wrote for it. For StoreIndex 4 this is @Value4, bound to
                ' column Value4.
                dataAdapter.InsertCommand.Parameters.Add("@Value" & f.StoreIndex, SqlDbType.VarChar).SourceColumn = "Value" & f.StoreIndex
            End If
        Next
        dataAdapter.InsertCommand.Parameters.Add("@RegDate", SqlDbType.DateTime).SourceColumn = "RegDate"
        dataAdapter.InsertCommand.Parameters.Add("@InDate", SqlDbType.DateTime).SourceColumn = "InDate"
        dataAdapter.InsertCommand.Parameters.Add("@OutDate", SqlDbType.DateTime).SourceColumn = "OutDate"
        dataAdapter.InsertCommand.Parameters.Add("@GroupId", SqlDbType.VarChar, 50).SourceColumn = "GroupId"
        dataAdapter.InsertCommand.Parameters.Add("@Barcode", SqlDbType.VarChar, 50).SourceColumn = "BarCode"
        dataAdapter.InsertCommand.Parameters.Add("@Magnet", SqlDbType.VarChar, 50).SourceColumn = "MagnetCode"
        dataAdapter.InsertCommand.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50).SourceColumn = "CompanyId"
        dataAdapter.InsertCommand.Parameters.Add("@Picture", SqlDbType.Image).SourceColumn = "Picture"
        dataAdapter.InsertCommand.Parameters.Add("@Document", SqlDbType.Image).SourceColumn = "Document"
        dataAdapter.InsertCommand.Parameters.Add("@Username", SqlDbType.VarChar).SourceColumn = "GNUsername"
        dataAdapter.InsertCommand.Parameters.Add("@Password", SqlDbType.VarChar).SourceColumn = "GNPassword"

        strSQL = MakeUpdateSQLString()
        dataAdapter.UpdateCommand = New SqlClient.SqlCommand(strSQL)
        dataAdapter.UpdateCommand.CommandType = CommandType.Text
        dataAdapter.UpdateCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
        dataAdapter.UpdateCommand.Parameters.Add("Status", SqlDbType.TinyInt).SourceColumn = "Status"
        For i = 0 To fh.Fields.Count - 1
            Dim f As Types.Field = fh.Fields(i)
            If Not f Is Nothing AndAlso f.IsInUse Then
                ' Only field types 0, 1, 3 and 4 get an update parameter. MakeUpdateSQLString
                ' applies the same filter, so every @ValueN in the UPDATE text has exactly one
                ' parameter. Change both places together.
                Select Case f.FieldType
                    Case 0, 1, 3, 4
                    Case Else
                        Continue For
                End Select
                dataAdapter.UpdateCommand.Parameters.Add("@Value" & f.StoreIndex, SqlDbType.VarChar).SourceColumn = "Value" & f.StoreIndex

            End If
        Next
        dataAdapter.UpdateCommand.Parameters.Add("@RegDate", SqlDbType.DateTime).SourceColumn = "RegDate"
        dataAdapter.UpdateCommand.Parameters.Add("@InDate", SqlDbType.DateTime).SourceColumn = "InDate"
        dataAdapter.UpdateCommand.Parameters.Add("@OutDate", SqlDbType.DateTime).SourceColumn = "OutDate"
        dataAdapter.UpdateCommand.Parameters.Add("@GroupId", SqlDbType.VarChar, 50).SourceColumn = "GroupId"
        dataAdapter.UpdateCommand.Parameters.Add("@Barcode", SqlDbType.VarChar, 50).SourceColumn = "BarCode"
        dataAdapter.UpdateCommand.Parameters.Add("@Magnet", SqlDbType.VarChar, 50).SourceColumn = "MagnetCode"
        dataAdapter.UpdateCommand.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50).SourceColumn = "CompanyId"
        dataAdapter.UpdateCommand.Parameters.Add("@Picture", SqlDbType.Image).SourceColumn = "Picture"
        dataAdapter.UpdateCommand.Parameters.Add("@Document", SqlDbType.Image).SourceColumn = "Document"
        dataAdapter.UpdateCommand.Parameters.Add("@Username", SqlDbType.VarChar).SourceColumn = "GNUsername"
        dataAdapter.UpdateCommand.Parameters.Add("@Password", SqlDbType.VarChar).SourceColumn = "GNPassword"

        strSQL = MakeDeleteSQLString()
        dataAdapter.DeleteCommand = New SqlClient.SqlCommand(strSQL)
        dataAdapter.DeleteCommand.CommandType = CommandType.Text
        ' The DELETE needs only @Id, read from the row's Id column.
        dataAdapter.DeleteCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"

        Return dataAdapter
    End Function

    ''' <summary>
    ''' Builds the SELECT for one status value. The column list is the same in every branch except
    ''' that Arrangement is included when arrangements are displayed.
    ''' </summary>
    Private Shared Function MakeSelectSQLString(ByVal state As Short) As String
        Dim sb As New StringBuilder
        fh.SetFieldMapping(FieldMapDAC.LoadIndex)
        ' A state of -1 returns every status. Any other value adds a Status filter with the number
        ' written straight into the text, and a Short can only render as digits with an optional
        ' minus sign.
        If state = -1 Then
            sb.Append("Select VisitInfo.Id , VisitInfo.Status, ")
            ' Suppose fields with StoreIndex 1 and 3 are in use and have no employee fields. The
            ' loop then appends "VisitInfo.Value1, VisitInfo.Value3, " after Id and Status. Each
            ' piece ends in a comma because the fixed text that follows always starts with another
            ' column.
            For Each f As Types.Field In fh.Fields
                If f.IsInUse Then
                    sb.Append("VisitInfo.Value" & f.StoreIndex & ", ")
                    If f.IsEmployee Then
                        For Each ef As Types.EmployeeField In f.EmployeeFields
                            ' Employee fields pull columns from the joined Employees table,
                            ' aliased to DisplayName so they land in the matching schema columns.
                            ' ColumnName and DisplayName are placed into the SQL text exactly as
                            ' they are.
                            sb.Append("Employees." & ef.ColumnName & " as " & ef.DisplayName & ", ")
                        Next
                    End If
                End If
            Next
            ' With arrangements displayed, the query also selects Arrangement and has no Location
            ' join and no @Location filter. Visits from every location are returned.
            If My.Settings.DisplayArrangement AndAlso bLicenceArrangementsEnabled Then
                sb.Append("VisitInfo.RegDate, VisitInfo.InDate, VisitInfo.OutDate, VisitInfo.GroupId, VisitInfo.Arrangement, VisitInfo.BarCode, VisitInfo.MagnetCode, VisitInfo.CompanyId, VisitInfo.EmployeeId, VisitInfo.GNUsername, Visitinfo.GNPassword, Company.Name as Company, Employees.Name as Employee From VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id LEFT JOIN EMPLOYEES ON VisitInfo.EmployeeId = Employees.Id")
            Else
                ' Without arrangements, the INNER JOIN on Location keeps only the configured
                ' location. Company is left-joined, so a visit with no matching company has a null
                ' Company.LocationId and is dropped by this inner join.
                sb.Append("VisitInfo.RegDate, VisitInfo.InDate, VisitInfo.OutDate, VisitInfo.GroupId, VisitInfo.BarCode, VisitInfo.MagnetCode, VisitInfo.CompanyId, VisitInfo.EmployeeId, VisitInfo.GNUsername, Visitinfo.GNPassword, Company.Name as Company, Employees.Name as Employee From VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id LEFT JOIN EMPLOYEES ON VisitInfo.EmployeeId = Employees.Id INNER JOIN LOCATION ON Company.LocationId = Location.Id Where Location.Id = @Location")
            End If
        Else
            ' Same columns as the -1 branch, but each variant ends with a Status filter. For state
            ' 2 the text ends in "where VisitInfo.Status = 2", followed by " AND Location.Id =
            ' @Location" in the variant without arrangements.
            sb.Append("Select VisitInfo.Id , VisitInfo.Status, ")
            For Each f As Types.Field In fh.Fields
                If f.IsInUse Then
                    sb.Append("VisitInfo.Value" & f.StoreIndex & ", ")
                    If f.IsEmployee Then
                        For Each ef As Types.EmployeeField In f.EmployeeFields
                            sb.Append("Employees." & ef.ColumnName & " as " & ef.DisplayName & ", ")
                        Next
                    End If
                End If
            Next
            If My.Settings.DisplayArrangement AndAlso bLicenceArrangementsEnabled Then
                sb.Append("VisitInfo.RegDate, VisitInfo.InDate, VisitInfo.OutDate, VisitInfo.GroupId, VisitInfo.Arrangement, VisitInfo.BarCode, VisitInfo.MagnetCode, VisitInfo.CompanyId, VisitInfo.EmployeeId, VisitInfo.GNUsername, Visitinfo.GNPassword, Company.Name as Company, Employees.Name as Employee From VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id LEFT JOIN EMPLOYEES ON VisitInfo.EmployeeId = Employees.Id where VisitInfo.Status = " & state)
            Else
                sb.Append("VisitInfo.RegDate, VisitInfo.InDate, VisitInfo.OutDate, VisitInfo.GroupId, VisitInfo.BarCode, VisitInfo.MagnetCode, VisitInfo.CompanyId, VisitInfo.EmployeeId, VisitInfo.GNUsername, Visitinfo.GNPassword, Company.Name as Company, Employees.Name as Employee From VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id LEFT JOIN EMPLOYEES ON VisitInfo.EmployeeId = Employees.Id INNER JOIN LOCATION ON Company.LocationId = Location.Id where VisitInfo.Status = " & state & " AND Location.Id = @Location")
            End If
        End If
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Builds a parameterized INSERT: the fixed columns first, then Value&lt;StoreIndex&gt; for
    ''' each in-use field, then CompanyId, Picture, Document, GNUsername and GNPassword. The VALUES
    ''' list is built by an identical loop in the same order. With StoreIndex 1 and 3 in use, both
    ''' lists get Value1 and then Value3 in matching positions.
    ''' </summary>
    Private Shared Function MakeInsertSQLString() As String
        Dim sb As New StringBuilder
        sb.Append("Insert into VisitInfo (Id, Status, RegDate, InDate, OutDate, GroupId, BarCode, MagnetCode, ")
        For Each f As Types.Field In fh.Fields
            If f.IsInUse Then
                sb.Append("Value" & f.StoreIndex & ", ")
            End If
        Next
        sb.Append("CompanyId,Picture,Document, GNUsername, GNPassword) Values (@Id, @Status, @RegDate, @InDate, @OutDate, @GroupId, @BarCode, @Magnet, ")
        For Each f As Types.Field In fh.Fields
            If f.IsInUse Then
                sb.Append("@Value" & f.StoreIndex & ", ")
            End If
        Next
        ' @Username and @Password line up with GNUsername and GNPassword by their position in the
        ' column list.
        sb.Append("@CompanyId,@Picture,@Document,@Username,@Password)")
        Return sb.ToString
    End Function

    Private Shared Function MakeUpdateSQLString() As String
        Dim sb As New StringBuilder
        sb.Append("Update VisitInfo Set Status=@Status, ")
        For Each f As Types.Field In fh.Fields
            If f.IsInUse Then
                ' Only the field types that get an update parameter are written here.
                Select Case f.FieldType
                    Case 0, 1, 3, 4
                        sb.Append("Value" & f.StoreIndex & "=@Value" & f.StoreIndex & ", ")
                End Select
            End If
        Next
        ' The From VisitInfo clause uses the T-SQL UPDATE ... FROM form and names the same table
        ' that is being updated.
        sb.Append("RegDate=@RegDate, InDate=@InDate, OutDate=@OutDate, GroupId=@GroupId,BarCode=@Barcode, MagnetCode=@Magnet, Companyid=@Companyid, Picture=@Picture, Document=@Document,GNUsername=@Username, GNPassword=@Password From VisitInfo Where Id = @Id")
        Return sb.ToString
    End Function

    Private Shared Function MakeDeleteSQLString() As String
        Dim sb As New StringBuilder
        sb.Append("Delete From VisitInfo Where Id = @Id")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Rebuilds the shared adapter on every call, so current settings and the current field mapping
    ''' are applied. Returns the filled DataSet; on failure it calls HandleError and rethrows the
    ''' original exception.
    ''' </summary>
    Shared Function GetData(ByVal state As Short) As DataSet
        Dim ds As DataSet
        VisitsDataAdapter = CreateDataAdapter(state)
        ds = CreateVisitInfoDataSet()
        Try
            ' Fill opens a closed connection itself and leaves an open one open, so the Finally
            ' block closes it explicitly in either case.
            VisitsDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
            VisitsDataAdapter.Fill(ds.Tables(0))
        Catch ex As SqlClient.SqlException
            ' SQL errors go to HandleError with their ErrorCode and 1 as the fourth argument,
            ' other errors with 0 and 0. Throw without an argument keeps the original stack trace.
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.GetData", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "VisitsDAC.GetData", 0, False)
            Throw
        Finally
            ' The Nothing check covers the case where GetConnection threw before a connection was
            ' assigned. Without it, Finally would replace the original exception with a
            ' NullReferenceException.
            If VisitsDataAdapter.SelectCommand.Connection IsNot Nothing Then VisitsDataAdapter.SelectCommand.Connection.Close()
            ' After this, VisitsDataAdapter refers to a disposed adapter until the next call
            ' replaces it.
            VisitsDataAdapter.Dispose()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Fills the VisitInfo-shaped table from a command the caller builds, so the query's column
    ''' names should match the schema for data to land in the typed columns. Fill adds any column
    ''' the schema lacks under its default MissingSchemaAction. cmd must already have a Connection,
    ''' because Finally calls Close on it without a Nothing check.
    ''' </summary>
    Shared Function GetData(ByVal cmd As SqlClient.SqlCommand) As DataSet
        Dim ds As DataSet
        VisitsDataAdapter = New SqlClient.SqlDataAdapter
        VisitsDataAdapter.SelectCommand = cmd
        ds = CreateVisitInfoDataSet()
        Try
            VisitsDataAdapter.Fill(ds.Tables(0))
        Catch ex As SqlClient.SqlException
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.GetData", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "VisitsDAC.GetData", 0, False)
            Throw
        Finally
            VisitsDataAdapter.SelectCommand.Connection.Close()
            VisitsDataAdapter.Dispose()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Unlike GetData, this fills a plain DataTable with no predefined schema, so the columns and
    ''' their types come entirely from the caller's query. cmd.Connection must be set here too.
    ''' Errors are logged under the GetData source name.
    ''' </summary>
    Public Shared Function GetDistinctData(ByVal cmd As SqlClient.SqlCommand) As DataSet
        Dim ds As New DataSet
        VisitsDataAdapter = New SqlClient.SqlDataAdapter
        VisitsDataAdapter.SelectCommand = cmd
        ds.Tables.Add(New DataTable)
        Try
            VisitsDataAdapter.Fill(ds.Tables(0))
        Catch ex As SqlClient.SqlException
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.GetData", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "VisitsDAC.GetData", 0, False)
            Throw
        Finally
            VisitsDataAdapter.SelectCommand.Connection.Close()
            VisitsDataAdapter.Dispose()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Applies one status change to every Id in colIds through a single reused command, one
    ''' ExecuteNonQuery per Id. There is no transaction, so a failure partway through leaves earlier
    ''' Ids changed while the method returns False. A status outside 0 to 3 matches no case, runs
    ''' nothing and still returns True.
    ''' </summary>
    Shared Function ChangeCheckState(ByVal colIds As List(Of String), ByVal status As Short) As Boolean
        Dim strSQL As New StringBuilder
        Dim cmd As New SqlClient.SqlCommand
        Dim id As String

        ' A Nothing or empty list is rejected before any connection is opened. LastError is set
        ' from the ERR_NO_ITEMS_SELECTED resource through PMSG.
        If colIds Is Nothing OrElse colIds.Count = 0 Then
            LastError = PMSG(My.Resources.ERR_NO_ITEMS_SELECTED, "")
            Return False
        End If

        Try
            cmd.Connection = ConnectionManager.GetConnection
            ' @Id is added once and only its Value changes on each pass. A Nothing Id is sent as
            ' an empty string.
            cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50)

            Select Case status
                Case 0 'reset
                    ' Both dates are cleared by sending DBNull. The SourceColumn names passed to
                    ' Add play no part in ExecuteNonQuery.
                    cmd.Parameters.Add("@InDate", SqlDbType.DateTime, 8, "InDate")
                    cmd.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
                    cmd.Parameters("@InDate").Value = DBNull.Value
                    cmd.Parameters("@OutDate").Value = DBNull.Value
                    For Each id In colIds
                        cmd.Parameters("@Id").Value = If(id, "")
                        cmd.CommandText = "update VISITINFO Set Status=" & 0 & ", Indate=@InDate, outdate=@OutDate where Id = @Id"
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    Next
                Case 1 'check-in
                    cmd.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
                    cmd.Parameters("@OutDate").Value = DBNull.Value
                    For Each id In colIds
                        cmd.Parameters("@Id").Value = If(id, "")
                        ' InDate is stamped with the database server's GETDATE, not the client
                        ' clock, and any earlier OutDate is cleared.
                        cmd.CommandText = "update VISITINFO Set Status=" & 1 & ", Indate=GETDATE(), outdate=@OutDate where Id = @Id"
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    Next
                Case 2 'check-out
                    For Each id In colIds
                        cmd.Parameters("@Id").Value = If(id, "")
                        ' Only Status and OutDate change; InDate is left as it was, so a row that
                        ' was never checked in keeps a null InDate.
                        cmd.CommandText = "update VISITINFO Set Status=" & 2 & ", Outdate=GETDATE() where Id = @Id"
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    Next
                Case 3 'delete
                    For Each id In colIds
                        cmd.Parameters("@Id").Value = If(id, "")
                        ' Rows are removed outright rather than marked with a status.
                        cmd.CommandText = "Delete From VISITINFO where Id = @Id"
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    Next
            End Select
            Return True
        Catch ex As SqlClient.SqlException
            LastError = ex.Message
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.ChangeCheckState()", 1, False)
            Return False
        Catch ex As Exception
            LastError = ex.Message
            HandleError(ex.Message, 0, "VisitsDAC.ChangeCheckState()", 0, False)
            Return False
        Finally
            ' The Nothing check covers GetConnection failing before a connection was assigned.
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes one entry as an upsert inside a transaction: an UPDATE by Id runs first and, if it
    ''' touches no row, an INSERT with the same parameters follows. A JPEG copy of the scanned
    ''' document can be saved to disk before Commit. Returns True on success; otherwise it rolls
    ''' back, logs and rethrows, so it never returns False.
    ''' </summary>
    Shared Function SaveEntry(ByVal theEntry As Types.Entry) As Boolean
        Dim i As Integer
        Dim cmd As New SqlClient.SqlCommand
        Dim strSql As String
        Try
            ' A connection failure is logged and rethrown before any transaction exists, and
            ' LastError is left unchanged.
            cmd.Connection = ConnectionManager.GetConnection
        Catch ex As SqlClient.SqlException
            HandleError(ex.Message, ex.ErrorCode, "Visits.SaveEntry()", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "Visits.SaveEntry()", 0, False)
            Throw
        End Try

        ' BeginTransaction throws unless the connection is open, so GetConnection must hand back
        ' an open connection. SqlClient also refuses to run a command on that connection unless
        ' cmd.Transaction is set.
        Dim trans As SqlClient.SqlTransaction = cmd.Connection.BeginTransaction
        cmd.Transaction = trans
        Try
            ' The SourceColumn arguments have no effect on ExecuteNonQuery; only the parameter
            ' names and the Values set below are used.
            cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
            cmd.Parameters.Add("@Status", SqlDbType.TinyInt, 2, "Status")
            cmd.Parameters.Add("@RegDate", SqlDbType.DateTime, 8, "RegDate")
            cmd.Parameters.Add("@InDate", SqlDbType.DateTime, 8, "InDate")
            cmd.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
            cmd.Parameters.Add("@GroupId", SqlDbType.VarChar, 50, "GroupId")
            cmd.Parameters.Add("@Arrangement", SqlDbType.VarChar, 100, "Arrangement")
            cmd.Parameters.Add("@EmployeeId", SqlDbType.VarChar, 50, "EmployeeId")
            ' Each of the 16 fixed values becomes DBNull when empty; a Nothing value also compares
            ' equal to "" in Visual Basic. Other values are trimmed. IIf evaluates both branches,
            ' so Trim runs even for empty values, which still works because Trim of Nothing
            ' returns an empty string. With Size 1000, longer strings are cut to 1000 characters
            ' when sent.
            cmd.Parameters.Add("@Val1", SqlDbType.VarChar, 1000, "Value1").Value = IIf(theEntry.Value1 = "", DBNull.Value, Trim(theEntry.Value1))
            cmd.Parameters.Add("@Val2", SqlDbType.VarChar, 1000, "Value2").Value = IIf(theEntry.Value2 = "", DBNull.Value, Trim(theEntry.Value2))
            cmd.Parameters.Add("@Val3", SqlDbType.VarChar, 1000, "Value3").Value = IIf(theEntry.Value3 = "", DBNull.Value, Trim(theEntry.Value3))
            cmd.Parameters.Add("@Val4", SqlDbType.VarChar, 1000, "Value4").Value = IIf(theEntry.Value4 = "", DBNull.Value, Trim(theEntry.Value4))
            cmd.Parameters.Add("@Val5", SqlDbType.VarChar, 1000, "Value5").Value = IIf(theEntry.Value5 = "", DBNull.Value, Trim(theEntry.Value5))
            cmd.Parameters.Add("@Val6", SqlDbType.VarChar, 1000, "Value6").Value = IIf(theEntry.Value6 = "", DBNull.Value, Trim(theEntry.Value6))
            cmd.Parameters.Add("@Val7", SqlDbType.VarChar, 1000, "Value7").Value = IIf(theEntry.Value7 = "", DBNull.Value, Trim(theEntry.Value7))
            cmd.Parameters.Add("@Val8", SqlDbType.VarChar, 1000, "Value8").Value = IIf(theEntry.Value8 = "", DBNull.Value, Trim(theEntry.Value8))
            cmd.Parameters.Add("@Val9", SqlDbType.VarChar, 1000, "Value9").Value = IIf(theEntry.Value9 = "", DBNull.Value, Trim(theEntry.Value9))
            cmd.Parameters.Add("@Val10", SqlDbType.VarChar, 1000, "Value10").Value = IIf(theEntry.Value10 = "", DBNull.Value, Trim(theEntry.Value10))
            cmd.Parameters.Add("@Val11", SqlDbType.VarChar, 1000, "Value11").Value = IIf(theEntry.Value11 = "", DBNull.Value, Trim(theEntry.Value11))
            cmd.Parameters.Add("@Val12", SqlDbType.VarChar, 1000, "Value12").Value = IIf(theEntry.Value12 = "", DBNull.Value, Trim(theEntry.Value12))
            cmd.Parameters.Add("@Val13", SqlDbType.VarChar, 1000, "Value13").Value = IIf(theEntry.Value13 = "", DBNull.Value, Trim(theEntry.Value13))
            cmd.Parameters.Add("@Val14", SqlDbType.VarChar, 1000, "Value14").Value = IIf(theEntry.Value14 = "", DBNull.Value, Trim(theEntry.Value14))
            cmd.Parameters.Add("@Val15", SqlDbType.VarChar, 1000, "Value15").Value = IIf(theEntry.Value15 = "", DBNull.Value, Trim(theEntry.Value15))
            cmd.Parameters.Add("@Val16", SqlDbType.VarChar, 1000, "Value16").Value = IIf(theEntry.Value16 = "", DBNull.Value, Trim(theEntry.Value16))
            cmd.Parameters.Add("@Picture", SqlDbType.Image)
            cmd.Parameters.Add("@Document", SqlDbType.Image)
            cmd.Parameters.Add("@Barcode", SqlDbType.VarChar, 50, "BarCode")
            cmd.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50, "CompanyId")
            cmd.Parameters.Add("@UN", SqlDbType.VarChar, 50, "GNUsername")
            cmd.Parameters.Add("@PW", SqlDbType.VarChar, 50, "GNPassword")

            cmd.Parameters("@Id").Value = theEntry.Id
            cmd.Parameters("@Status").Value = theEntry.VisitStatus
            ' A default (Nothing) RegDate is replaced by the client's current time, and default
            ' InDate and OutDate become NULL. VisitStatus goes into a TinyInt, so it must fit the
            ' range 0 to 255.
            cmd.Parameters("@RegDate").Value = IIf(theEntry.RegDate = Nothing, Now, theEntry.RegDate)
            cmd.Parameters("@InDate").Value = IIf(theEntry.InDate = Nothing, DBNull.Value, theEntry.InDate)
            cmd.Parameters("@OutDate").Value = IIf(theEntry.OutDate = Nothing, DBNull.Value, theEntry.OutDate)
            ' GroupId is passed through Tools.StripIllegals with 50, the same size as the @GroupId
            ' parameter.
            cmd.Parameters("@GroupId").Value = Tools.StripIllegals(theEntry.GroupId, 50)
            ' A Nothing Username, Password or VisitArrangement is stored as NULL. An empty string
            ' also compares equal to Nothing here, so it becomes NULL as well.
            cmd.Parameters("@UN").Value = IIf(theEntry.Username = Nothing, DBNull.Value, theEntry.Username)
            cmd.Parameters("@PW").Value = IIf(theEntry.Password = Nothing, DBNull.Value, theEntry.Password)
            cmd.Parameters("@Arrangement").Value = IIf(theEntry.VisitArrangement = Nothing, DBNull.Value, theEntry.VisitArrangement)
            ' Barcode is trimmed but never turned into NULL; Trim of Nothing yields an empty
            ' string.
            cmd.Parameters("@Barcode").Value = Trim(theEntry.Barcode)
            If theEntry.Picture Is Nothing Then
                cmd.Parameters("@Picture").Value = DBNull.Value
            Else
                cmd.Parameters("@Picture").Value = theEntry.Picture
            End If
            If theEntry.Document Is Nothing Then
                cmd.Parameters("@Document").Value = DBNull.Value
            Else
                ' The document bytes are decoded as an image and re-encoded as JPEG before they
                ' are stored, so any format Image.FromStream accepts is saved as JPEG. Bytes it
                ' cannot decode throw ArgumentException, which rolls the transaction back. Picture
                ' bytes, above, are stored without this conversion.
                Using docImg As Image = Image.FromStream(New IO.MemoryStream(theEntry.Document))
                    cmd.Parameters("@Document").Value = TorriVio.Convert.ConvertImageToByteArray(docImg, Imaging.ImageFormat.Jpeg)
                End Using
            End If
            ' @Magnet is added here rather than with the other parameters, which name binding
            ' allows. Only Nothing becomes NULL, so an empty stripe is stored as an empty string.
            cmd.Parameters.Add("@Magnet", SqlDbType.VarChar, 50, "MagnetCode").Value = IIf(theEntry.MagnetStripe Is Nothing, DBNull.Value, Trim(theEntry.MagnetStripe))
            ' A non-empty CompanyId on the entry wins. Otherwise the condition holds whenever
            ' VisitCompany.ID is not Nothing, including "", and that ID is kept only if
            ' colCompanies contains it; an ID of Nothing falls to the Else and stores NULL.
            ' VisitCompany must not be Nothing when CompanyId is empty, because its ID is read
            ' there.
            If theEntry.CompanyId <> "" Then
                cmd.Parameters("@CompanyId").Value = theEntry.CompanyId
            ElseIf theEntry.VisitCompany.ID <> "" Or Not theEntry.VisitCompany.ID Is Nothing Then
                cmd.Parameters("@CompanyId").Value = IIf(colCompanies.ContainsKey(theEntry.VisitCompany.ID), theEntry.VisitCompany.ID, DBNull.Value)
            Else
                cmd.Parameters("@CompanyId").Value = DBNull.Value
            End If
            ' A non-empty EmployeeId on the entry wins. Otherwise a non-empty VisitEmployee.Id is
            ' used without checking that the employee exists, whereas SaveEntries checks through
            ' EmployeeDAC.GetEmployee.
            If theEntry.EmployeeId <> "" Then
                cmd.Parameters("@EmployeeId").Value = theEntry.EmployeeId
            ElseIf Not theEntry.VisitEmployee Is Nothing Then
                If theEntry.VisitEmployee.Id <> "" Then
                    cmd.Parameters("@EmployeeId").Value = theEntry.VisitEmployee.Id
                Else
                    cmd.Parameters("@EmployeeId").Value = DBNull.Value
                End If
            Else
                cmd.Parameters("@EmployeeId").Value = DBNull.Value
            End If

            ' The UPDATE sets all 16 Value columns, not just those of in-use fields. Any column
            ' the entry leaves empty is overwritten with NULL.
            strSql = "Update VISITINFO SET Status=@Status,RegDate=@RegDate,InDate=@InDate,OutDate=@OutDate," & _
                     " GroupId=@GroupId,Arrangement=@Arrangement,Barcode=@Barcode,MagnetCode=@Magnet,CompanyId=@CompanyId,EmployeeId=@EmployeeId,Value1=@Val1,Value2=@Val2," & _
                     "Value3=@Val3,Value4=@Val4,Value5=@Val5,Value6=@Val6,Value7=@Val7,Value8=@Val8,Value9=@Val9" & _
                     ",Value10=@Val10,Value11=@Val11,Value12=@Val12,Value13=@Val13,Value14=@Val14,Value15=@Val15,Value16=@Val16,Picture=@Picture,Document=@Document, GNUsername=@UN, GNPassword=@PW Where Id = @Id"
            cmd.CommandText = strSql
            ' ExecuteNonQuery returns the number of affected rows, so 0 means no row has this Id
            ' and the INSERT runs instead. That INSERT has no column list, so its 31 values must
            ' stay in the exact column order of the VisitInfo table.
            If cmd.ExecuteNonQuery = 0 Then
                strSql = "insert into VISITINFO values(@Id,@Status,@RegDate,@InDate,@OutDate, @GroupId,@Arrangement,@Barcode,@Magnet,@CompanyId,@EmployeeId,@Val1,@Val2," & _
                         "@Val3,@Val4,@Val5,@Val6,@Val7,@Val8,@Val9" & _
                         ",@Val10,@Val11,@Val12,@Val13,@Val14,@Val15,@Val16,@Picture,@Document,@UN,@PW)"
                cmd.CommandText = strSql
                i = cmd.ExecuteNonQuery()
            End If

            ' The disk copy is written inside the transaction before Commit, so a failure to write
            ' it rolls back the database change. The file is named <Id>.jpg in ScannedFilePath and
            ' is decoded from the original document bytes, not the re-encoded ones.
            If My.Settings.ScannedFileToDisk AndAlso theEntry.Document IsNot Nothing Then
                Dim img As Image = Image.FromStream(New IO.MemoryStream(theEntry.Document))
                Try
                    img.Save(My.Settings.ScannedFilePath & "\" & theEntry.Id & ".jpg", Imaging.ImageFormat.Jpeg)
                Catch ex As Exception
                    Throw
                Finally
                    img.Dispose()
                End Try
            End If
            trans.Commit()
            Return True
        Catch ex As SqlClient.SqlException
            'error in updating record
            Try
                ' Rollback has its own Try, so a failure there is logged without replacing the
                ' original exception, which is rethrown below.
                trans.Rollback()
            Catch ex1 As Exception
                HandleError(ex1.Message, 0, "VisitsDAC.SaveEntry()", 1, False)
            End Try
            LastError = ex.Message
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.SaveEntry()", 1, False)
            Throw
        Catch ex As Exception
            'error in updating record
            Try
                trans.Rollback()
            Catch ex1 As Exception
                HandleError(ex1.Message, 0, "VisitsDAC.SaveEntry()", 1, False)
            End Try
            LastError = ex.Message
            HandleError(ex.Message, 0, "VisitsDAC.SaveEntry()", 0, False)
            Throw
        Finally
            ' Runs after Commit, or after the rollback and rethrow, closing the connection and
            ' disposing the command and the transaction.
            cmd.Connection.Close()
            cmd.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves a list of entries with the same update-then-insert logic as SaveEntry, all inside one
    ''' transaction. Any failure rolls back every database write made for the list. An empty list
    ''' commits an empty transaction and returns True; like SaveEntry, it never returns False, and a
    ''' Nothing list fails in the loop and is rethrown.
    ''' </summary>
    Shared Function SaveEntries(ByVal Entries As List(Of Types.Entry)) As Boolean
        Dim i As Integer
        Dim cmd As New SqlClient.SqlCommand
        Dim strSql As String
        Dim theEntry As Types.Entry
        Try
            cmd.Connection = ConnectionManager.GetConnection
        Catch ex As SqlClient.SqlException
            HandleError(ex.Message, ex.ErrorCode, "Visits.SaveEntries()", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, 0, "Visits.SaveEntries()", 0, False)
            Throw
        End Try

        Dim trans As SqlClient.SqlTransaction = cmd.Connection.BeginTransaction
        cmd.Transaction = trans
        Try

            For Each theEntry In Entries
                ' A fresh set of parameters is created for each entry; the Parameters.Clear at the
                ' end of the pass empties the collection for the next one.
                cmd.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
                cmd.Parameters.Add("@Status", SqlDbType.TinyInt, 2, "Status")
                cmd.Parameters.Add("@RegDate", SqlDbType.DateTime, 8, "RegDate")
                cmd.Parameters.Add("@InDate", SqlDbType.DateTime, 8, "InDate")
                cmd.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
                cmd.Parameters.Add("@GroupId", SqlDbType.VarChar, 50, "GroupId")
                cmd.Parameters.Add("@Arrangement", SqlDbType.VarChar, 100, "Arrangement")
                cmd.Parameters.Add("@EmployeeId", SqlDbType.VarChar, 50, "EmployeeId")
                ' Unlike SaveEntry, these values are not trimmed; empty or Nothing values still
                ' become DBNull.
                cmd.Parameters.Add("@Val1", SqlDbType.VarChar, 1000, "Value1").Value = IIf(theEntry.Value1 = "", DBNull.Value, theEntry.Value1)
                cmd.Parameters.Add("@Val2", SqlDbType.VarChar, 1000, "Value2").Value = IIf(theEntry.Value2 = "", DBNull.Value, theEntry.Value2)
                cmd.Parameters.Add("@Val3", SqlDbType.VarChar, 1000, "Value3").Value = IIf(theEntry.Value3 = "", DBNull.Value, theEntry.Value3)
                cmd.Parameters.Add("@Val4", SqlDbType.VarChar, 1000, "Value4").Value = IIf(theEntry.Value4 = "", DBNull.Value, theEntry.Value4)
                cmd.Parameters.Add("@Val5", SqlDbType.VarChar, 1000, "Value5").Value = IIf(theEntry.Value5 = "", DBNull.Value, theEntry.Value5)
                cmd.Parameters.Add("@Val6", SqlDbType.VarChar, 1000, "Value6").Value = IIf(theEntry.Value6 = "", DBNull.Value, theEntry.Value6)
                cmd.Parameters.Add("@Val7", SqlDbType.VarChar, 1000, "Value7").Value = IIf(theEntry.Value7 = "", DBNull.Value, theEntry.Value7)
                cmd.Parameters.Add("@Val8", SqlDbType.VarChar, 1000, "Value8").Value = IIf(theEntry.Value8 = "", DBNull.Value, theEntry.Value8)
                cmd.Parameters.Add("@Val9", SqlDbType.VarChar, 1000, "Value9").Value = IIf(theEntry.Value9 = "", DBNull.Value, theEntry.Value9)
                cmd.Parameters.Add("@Val10", SqlDbType.VarChar, 1000, "Value10").Value = IIf(theEntry.Value10 = "", DBNull.Value, theEntry.Value10)
                cmd.Parameters.Add("@Val11", SqlDbType.VarChar, 1000, "Value11").Value = IIf(theEntry.Value11 = "", DBNull.Value, theEntry.Value11)
                cmd.Parameters.Add("@Val12", SqlDbType.VarChar, 1000, "Value12").Value = IIf(theEntry.Value12 = "", DBNull.Value, theEntry.Value12)
                cmd.Parameters.Add("@Val13", SqlDbType.VarChar, 1000, "Value13").Value = IIf(theEntry.Value13 = "", DBNull.Value, theEntry.Value13)
                cmd.Parameters.Add("@Val14", SqlDbType.VarChar, 1000, "Value14").Value = IIf(theEntry.Value14 = "", DBNull.Value, theEntry.Value14)
                cmd.Parameters.Add("@Val15", SqlDbType.VarChar, 1000, "Value15").Value = IIf(theEntry.Value15 = "", DBNull.Value, theEntry.Value15)
                cmd.Parameters.Add("@Val16", SqlDbType.VarChar, 1000, "Value16").Value = IIf(theEntry.Value16 = "", DBNull.Value, theEntry.Value16)
                cmd.Parameters.Add("@Picture", SqlDbType.Image)
                cmd.Parameters.Add("@Document", SqlDbType.Image)
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar, 50, "BarCode")
                cmd.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50, "CompanyId")
                cmd.Parameters.Add("@UN", SqlDbType.VarChar, 50, "GNUsername")
                cmd.Parameters.Add("@PW", SqlDbType.VarChar, 50, "GNPassword")

                cmd.Parameters("@Id").Value = theEntry.Id
                cmd.Parameters("@Status").Value = theEntry.VisitStatus
                cmd.Parameters("@RegDate").Value = IIf(theEntry.RegDate = Nothing, Now, theEntry.RegDate)
                cmd.Parameters("@InDate").Value = IIf(theEntry.InDate = Nothing, DBNull.Value, theEntry.InDate)
                cmd.Parameters("@OutDate").Value = IIf(theEntry.OutDate = Nothing, DBNull.Value, theEntry.OutDate)
                cmd.Parameters("@GroupId").Value = Tools.StripIllegals(theEntry.GroupId, 50)
                cmd.Parameters("@UN").Value = IIf(theEntry.Username = Nothing, DBNull.Value, theEntry.Username)
                cmd.Parameters("@PW").Value = IIf(theEntry.Password = Nothing, DBNull.Value, theEntry.Password)
                cmd.Parameters("@Arrangement").Value = IIf(theEntry.VisitArrangement = Nothing, DBNull.Value, theEntry.VisitArrangement)
                ' Barcode and MagnetStripe are sent as given, without trimming.
                cmd.Parameters("@Barcode").Value = theEntry.Barcode
                If theEntry.Picture Is Nothing Then
                    cmd.Parameters("@Picture").Value = DBNull.Value
                Else
                    cmd.Parameters("@Picture").Value = theEntry.Picture
                End If
                If theEntry.Document Is Nothing Then
                    cmd.Parameters("@Document").Value = DBNull.Value
                Else
                    Using docImg As Image = Image.FromStream(New IO.MemoryStream(theEntry.Document))
                        cmd.Parameters("@Document").Value = TorriVio.Convert.ConvertImageToByteArray(docImg, Imaging.ImageFormat.Jpeg)
                    End Using
                End If
                cmd.Parameters.Add("@Magnet", SqlDbType.VarChar, 50, "MagnetCode").Value = IIf(theEntry.MagnetStripe Is Nothing, DBNull.Value, theEntry.MagnetStripe)
                ' Same company rule as SaveEntry with the branches swapped: a non-empty CompanyId
                ' wins; otherwise VisitCompany.ID is kept only when colCompanies contains it.
                If theEntry.CompanyId = "" Then
                    If theEntry.VisitCompany.ID <> "" Or Not theEntry.VisitCompany.ID Is Nothing Then
                        cmd.Parameters("@CompanyId").Value = IIf(colCompanies.ContainsKey(theEntry.VisitCompany.ID), theEntry.VisitCompany.ID, DBNull.Value)
                    Else
                        cmd.Parameters("@CompanyId").Value = DBNull.Value
                    End If
                Else
                    cmd.Parameters("@CompanyId").Value = theEntry.CompanyId
                End If
                If theEntry.EmployeeId = "" Then
                    If Not theEntry.VisitEmployee Is Nothing Then
                        ' An employee taken from VisitEmployee is stored only if
                        ' EmployeeDAC.GetEmployee returns something for its Id. IIf runs that
                        ' lookup once per entry whatever the result, even for an empty Id.
                        cmd.Parameters("@EmployeeId").Value = IIf(Not EmployeeDAC.GetEmployee(theEntry.VisitEmployee.Id) Is Nothing, theEntry.VisitEmployee.Id, DBNull.Value)
                    Else
                        cmd.Parameters("@EmployeeId").Value = DBNull.Value
                    End If
                Else
                    cmd.Parameters("@EmployeeId").Value = theEntry.EmployeeId
                End If
                strSql = "Update VISITINFO SET Status=@Status,RegDate=@RegDate,InDate=@InDate,OutDate=@OutDate," & _
                         " GroupId=@GroupId,Arrangement=@Arrangement,Barcode=@Barcode,MagnetCode=@Magnet,CompanyId=@CompanyId,EmployeeId=@EmployeeId,Value1=@Val1,Value2=@Val2," & _
                         "Value3=@Val3,Value4=@Val4,Value5=@Val5,Value6=@Val6,Value7=@Val7,Value8=@Val8,Value9=@Val9" & _
                         ",Value10=@Val10,Value11=@Val11,Value12=@Val12,Value13=@Val13,Value14=@Val14,Value15=@Val15,Value16=@Val16,Picture=@Picture,Document=@Document, GNUsername=@UN, GNPassword=@PW Where Id = @Id"
                cmd.CommandText = strSql
                If cmd.ExecuteNonQuery = 0 Then
                    ' This INSERT names its columns explicitly, so unlike the one in SaveEntry it
                    ' does not depend on the table's column order.
                    strSql = "insert into VISITINFO (Id,Status,RegDate,InDate,OutDate, GroupId,Arrangement,Barcode,MagnetCode,CompanyId,EmployeeId,Value1,Value2," & _
                             " Value3,Value4,Value5,Value6,Value7,Value8,Value9" & _
                             ",Value10,Value11,Value12,Value13,Value14,Value15,Value16,Picture,Document,GNUsername,GNPassword) " & _
                             "values(@Id,@Status,@RegDate,@InDate,@OutDate, @GroupId,@Arrangement,@Barcode,@Magnet,@CompanyId,@EmployeeId,@Val1,@Val2," & _
                             "@Val3,@Val4,@Val5,@Val6,@Val7,@Val8,@Val9" & _
                             ",@Val10,@Val11,@Val12,@Val13,@Val14,@Val15,@Val16,@Picture,@Document,@UN,@PW)"
                    cmd.CommandText = strSql
                    i = cmd.ExecuteNonQuery
                End If
                ' Without this Clear, the next entry would add parameters whose names are already
                ' in the collection, and the lookups by name would find the old ones.
                cmd.Parameters.Clear()
                ' Each entry's file is written before Commit. If a later entry fails, the
                ' transaction rolls back, but files already written for earlier entries stay on
                ' disk.
                If My.Settings.ScannedFileToDisk AndAlso theEntry.Document IsNot Nothing Then
                    Dim img As Image = Image.FromStream(New IO.MemoryStream(theEntry.Document))
                    Try
                        img.Save(My.Settings.ScannedFilePath & "\" & theEntry.Id & ".jpg", Imaging.ImageFormat.Jpeg)
                    Catch ex As Exception
                        Throw
                    Finally
                        img.Dispose()
                    End Try
                End If
            Next
            trans.Commit()
            Return True
        Catch ex As SqlClient.SqlException
            'error in updating record
            Try
                trans.Rollback()
            Catch ex1 As Exception
                HandleError(ex1.Message, 0, "VisitsDAC.SaveEntries()", 1, False)
            End Try
            LastError = ex.Message
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.SaveEntries()", 1, False)
            Throw
        Catch ex As Exception
            'error in updating record
            Try
                trans.Rollback()
            Catch ex1 As Exception
                HandleError(ex1.Message, 0, "VisitsDAC.SaveEntries()", 1, False)
            End Try
            LastError = ex.Message
            HandleError(ex.Message, 0, "VisitsDAC.SaveEntries()", 0, False)
            Throw
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs the given SQL text as a non-query and returns the affected row count through
    ''' lUpdateCount. ExecuteNonQuery yields -1 for statements other than INSERT, UPDATE and DELETE,
    ''' or when SET NOCOUNT ON is in effect. On failure it returns False with the message in
    ''' LastError, and lUpdateCount keeps the value it came in with.
    ''' </summary>
    Public Shared Function ExecuteQuery(ByVal ssql As String, ByRef lUpdateCount As Long) As Boolean
        Dim cmd As New SqlClient.SqlCommand(ssql)
        Try
            cmd.Connection = ConnectionManager.GetConnection
            lUpdateCount = cmd.ExecuteNonQuery
            Return True
        Catch ex As SqlClient.SqlException
            LastError = ex.Message
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.ExecuteQuery()", 1, False)
            Return False
        Catch ex As Exception
            LastError = ex.Message
            HandleError(ex.Message, 0, "VisitsDAC.ExecuteQuery()", 0, False)
            Return False
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs a command the caller built, replacing any Connection it had with one from
    ''' GetConnection. The command is disposed in Finally, so the caller cannot reuse it after this
    ''' returns.
    ''' </summary>
    Public Shared Function ExecuteQuery(ByRef cmd As SqlClient.SqlCommand, ByRef lUpdateCount As Long) As Boolean
        Try
            cmd.Connection = ConnectionManager.GetConnection
            lUpdateCount = cmd.ExecuteNonQuery
            Return True
        Catch ex As SqlClient.SqlException
            LastError = ex.Message
            HandleError(ex.Message, ex.ErrorCode, "VisitsDAC.ExecuteQuery()", 1, False)
            Return False
        Catch ex As Exception
            LastError = ex.Message
            HandleError(ex.Message, 0, "VisitsDAC.ExecuteQuery()", 0, False)
            Return False
        Finally
            cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function
End Class

End Namespace
