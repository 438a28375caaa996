' Reads and writes employee rows in the Employees table, either as a DataSet shaped by a fixed
' schema or as lists of Employee objects. Searches go through MakeSelectSQLString, which builds a
' parameterised query that joins Company and always filters by the configured site.
' CreateDataAdapter pairs that query with insert, update and delete commands bound to table
' columns. SaveData uses those commands to push DataSet changes back. Save and SaveFromAD write
' single objects by trying an UPDATE and falling back to an INSERT. Every method gets or builds
' its own connection and closes it in Finally, so no connection outlives a call.
Imports System.Text
Imports Guestbook.Types
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.ComponentModel

Namespace DataAccess
    ''' <summary>
    ''' All members are Shared; the adapter field is the only state kept between calls. A load sets
    ''' it, uses it and disposes it before returning, so a later call cannot reuse it and must make
    ''' its own.
    ''' </summary>
    Public NotInheritable Class EmployeeDAC
        ''' <summary>
        ''' Shared by every method, and each load call replaces it. SaveData puts an adapter of its
        ''' own here, with insert, update and delete commands.
        ''' </summary>
        Private Shared EmployeesDataAdapter As SqlDataAdapter
#Region "DataSet methods"
        ''' <summary>
        ''' Builds an empty DataSet holding one table named "Employees". GetData fills Tables(0) and
        ''' SaveData looks the table up by this name, so the name and the position must stay as they
        ''' are.
        ''' </summary>
        Private Shared Function CreateEmployeeDataSet() As DataSet
            Dim ds As New DataSet
            Dim employeeTable As DataTable
            employeeTable = ds.Tables.Add("Employees")
            EmployeeDAC.DefineEmployeeTableSchema(employeeTable)
            Return ds
        End Function

        ''' <summary>
        ''' Defines the columns every DataSet load is filled into. Column names must match the names
        ''' the select returns and the SourceColumn names of the adapter parameters; a column that
        ''' does not match is not filled, or is not written back.
        ''' </summary>
        Private Shared Sub DefineEmployeeTableSchema(ByVal table As DataTable)
            Dim ID As DataColumn, UserId As DataColumn, EmployeeNo As DataColumn, Name As DataColumn, Firstname As DataColumn, Lastname As DataColumn
            Dim Department As DataColumn, Phone As DataColumn, HomePhone As DataColumn, Mobile As DataColumn, MailAddress As DataColumn, WebAddress As DataColumn
            Dim Status As DataColumn, Img As DataColumn, Registered As DataColumn, InDate As DataColumn, OutDate As DataColumn, Barcode As DataColumn, CompanyId As DataColumn
            Dim CompanyName As DataColumn, Title As DataColumn, RegFunc As DataColumn

            ID = table.Columns.Add("Id", GetType(String))
            UserId = table.Columns.Add("UserId", GetType(String))
            EmployeeNo = table.Columns.Add("EmployeeNo", GetType(String))
            Name = table.Columns.Add("Name", GetType(String))
            Firstname = table.Columns.Add("Firstname", GetType(String))
            Lastname = table.Columns.Add("Lastname", GetType(String))
            Department = table.Columns.Add("Department", GetType(String))
            Title = table.Columns.Add("Title", GetType(String))
            Phone = table.Columns.Add("Phone", GetType(String))
            HomePhone = table.Columns.Add("HomePhone", GetType(String))
            Mobile = table.Columns.Add("Mobile", GetType(String))
            MailAddress = table.Columns.Add("MailAddress", GetType(String))
            WebAddress = table.Columns.Add("WebAddress", GetType(String))
            ' InStatus is a Short, and each new row gets 1 unless the caller sets another value.
            ' Save writes a status of 0 as NULL.
            Status = table.Columns.Add("InStatus", GetType(Short))
            Status.DefaultValue = 1
            ' The search select in MakeSelectSQLString never returns an img column, so this column
            ' stays Nothing in rows loaded through a search.
            Img = table.Columns.Add("img", GetType(System.Drawing.Bitmap))
            Registered = table.Columns.Add("RegDate", GetType(DateTime))
            ' Save stores an unset RegDate as NULL, so a row may come without one.
            Registered.AllowDBNull = True
            InDate = table.Columns.Add("InDate", GetType(DateTime))
            OutDate = table.Columns.Add("OutDate", GetType(DateTime))
            Barcode = table.Columns.Add("Barcode", GetType(String))
            CompanyId = table.Columns.Add("CompanyId", GetType(String))
            ' CompanyName exists only through the "Company.Name as CompanyName" alias in the
            ' search select. No insert or update parameter points at it, so edits to it are never
            ' written back.
            CompanyName = table.Columns.Add("CompanyName", GetType(String))
            RegFunc = table.Columns.Add("RegFunction", GetType(String))
            ' Id is the key that DataSet.Merge in SaveData uses to match the saved copies with the
            ' caller's rows. A duplicate Id in a table raises a constraint error.
            table.PrimaryKey = New DataColumn() {ID}
        End Sub

        ''' <summary>
        ''' Builds one adapter with all four commands. Only the select text depends on the search;
        ''' the insert, update and delete texts are fixed. No command gets a connection here, so the
        ''' caller has to attach one before Fill, ExecuteReader or Update.
        ''' </summary>
        Private Shared Function CreateDataAdapter(s As Types.SearchEmployee) As SqlDataAdapter
            Dim adapter As New SqlDataAdapter
            Dim command As String

            ' MakeSelectSQLString adds its values to this command's own Parameters collection. The
            ' command must therefore exist before the call, or the @FieldValue, @Filter, @CompId
            ' and @Location values would have nowhere to go.
            adapter.SelectCommand = New SqlCommand()
            command = EmployeeDAC.MakeSelectSQLString(s, adapter.SelectCommand.Parameters)
            adapter.SelectCommand.CommandText = command
            adapter.SelectCommand.CommandType = CommandType.Text

            'Insert command
            command = EmployeeDAC.MakeInsertSQLString
            adapter.InsertCommand = New SqlCommand(command)
            adapter.InsertCommand.CommandType = CommandType.Text
            '(Id, UserId, EmployeeNo, Firstname, Lastname, Name, Department, Title Phone, HomePhone, Mobile, MailAddress, WebAddress, InStatus, RegDate, InDate, BarCode, CompanyId, RegFunction)
            adapter.InsertCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
            ' Each SourceColumn ties a parameter to a column of the Employees DataTable. During
            ' Update the adapter copies that column's value from each row into the parameter, so
            ' these names must match DefineEmployeeTableSchema exactly.
            adapter.InsertCommand.Parameters.Add("@UserId", SqlDbType.VarChar, 50).SourceColumn = "UserId"
            adapter.InsertCommand.Parameters.Add("@EmployeeNo", SqlDbType.VarChar, 50).SourceColumn = "EmployeeNo"
            ' Name, MailAddress and WebAddress are sized 100, and the other text columns 50. These
            ' sizes describe the parameters, and longer values are cut to the given size or
            ' rejected.
            adapter.InsertCommand.Parameters.Add("@Name", SqlDbType.VarChar, 100).SourceColumn = "Name"
            adapter.InsertCommand.Parameters.Add("@fn", SqlDbType.VarChar, 50).SourceColumn = "Firstname"
            adapter.InsertCommand.Parameters.Add("@ln", SqlDbType.VarChar, 50).SourceColumn = "Lastname"
            adapter.InsertCommand.Parameters.Add("@dep", SqlDbType.VarChar, 50).SourceColumn = "Department"
            adapter.InsertCommand.Parameters.Add("@Title", SqlDbType.VarChar, 50).SourceColumn = "Title"
            adapter.InsertCommand.Parameters.Add("@Phone", SqlDbType.VarChar, 50).SourceColumn = "Phone"
            adapter.InsertCommand.Parameters.Add("@HomePhone", SqlDbType.VarChar, 50).SourceColumn = "HomePhone"
            adapter.InsertCommand.Parameters.Add("@Mobile", SqlDbType.VarChar, 50).SourceColumn = "Mobile"
            adapter.InsertCommand.Parameters.Add("@MailAddress", SqlDbType.VarChar, 100).SourceColumn = "MailAddress"
            adapter.InsertCommand.Parameters.Add("@WebAddress", SqlDbType.VarChar, 100).SourceColumn = "WebAddress"
            ' InStatus travels as TinyInt, so only row values from 0 to 255 can be sent.
            adapter.InsertCommand.Parameters.Add("@InStatus", SqlDbType.TinyInt).SourceColumn = "InStatus"
            adapter.InsertCommand.Parameters.Add("@RegDate", SqlDbType.DateTime).SourceColumn = "RegDate"
            adapter.InsertCommand.Parameters.Add("@InDate", SqlDbType.DateTime).SourceColumn = "InDate"
            adapter.InsertCommand.Parameters.Add("@OutDate", SqlDbType.DateTime).SourceColumn = "OutDate"
            adapter.InsertCommand.Parameters.Add("@Barcode", SqlDbType.VarChar, 50).SourceColumn = "Barcode"
            adapter.InsertCommand.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50).SourceColumn = "CompanyId"
            ' The RegFunction column of the DataTable holds strings, while the parameter is
            ' TinyInt. A value such as "3" must convert to a byte when the command runs, or Update
            ' fails for that row.
            adapter.InsertCommand.Parameters.Add("@RegFunction", SqlDbType.TinyInt).SourceColumn = "RegFunction"


            'Update Command
            command = EmployeeDAC.MakeUpdateSQLString
            ' The update command has its own copies of the parameters, because an ADO.NET
            ' parameter can belong to only one command's collection.
            adapter.UpdateCommand = New SqlCommand(command)
            adapter.UpdateCommand.CommandType = CommandType.Text
            ' @Id supplies the Where Id = @Id match of the UPDATE, so the Id value of a row picks
            ' the database row that the update changes.
            adapter.UpdateCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
            adapter.UpdateCommand.Parameters.Add("@UserId", SqlDbType.VarChar, 50).SourceColumn = "UserId"
            adapter.UpdateCommand.Parameters.Add("@EmployeeNo", SqlDbType.VarChar, 50).SourceColumn = "EmployeeNo"
            adapter.UpdateCommand.Parameters.Add("@Name", SqlDbType.VarChar, 100).SourceColumn = "Name"
            adapter.UpdateCommand.Parameters.Add("@fn", SqlDbType.VarChar, 50).SourceColumn = "Firstname"
            adapter.UpdateCommand.Parameters.Add("@ln", SqlDbType.VarChar, 50).SourceColumn = "Lastname"
            adapter.UpdateCommand.Parameters.Add("@dep", SqlDbType.VarChar, 50).SourceColumn = "Department"
            adapter.UpdateCommand.Parameters.Add("@Title", SqlDbType.VarChar, 50).SourceColumn = "Title"
            adapter.UpdateCommand.Parameters.Add("@Phone", SqlDbType.VarChar, 50).SourceColumn = "Phone"
            adapter.UpdateCommand.Parameters.Add("@HomePhone", SqlDbType.VarChar, 50).SourceColumn = "HomePhone"
            adapter.UpdateCommand.Parameters.Add("@mobile", SqlDbType.VarChar, 50).SourceColumn = "Mobile"
            adapter.UpdateCommand.Parameters.Add("@mailaddress", SqlDbType.VarChar, 100).SourceColumn = "MailAddress"
            adapter.UpdateCommand.Parameters.Add("@webaddress", SqlDbType.VarChar, 100).SourceColumn = "WebAddress"
            adapter.UpdateCommand.Parameters.Add("@InStatus", SqlDbType.TinyInt).SourceColumn = "InStatus"
            adapter.UpdateCommand.Parameters.Add("@RegDate", SqlDbType.DateTime).SourceColumn = "RegDate"
            adapter.UpdateCommand.Parameters.Add("@InDate", SqlDbType.DateTime).SourceColumn = "InDate"
            adapter.UpdateCommand.Parameters.Add("@OutDate", SqlDbType.DateTime).SourceColumn = "OutDate"
            adapter.UpdateCommand.Parameters.Add("@Barcode", SqlDbType.VarChar, 50).SourceColumn = "Barcode"
            adapter.UpdateCommand.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50).SourceColumn = "CompanyId"
            adapter.UpdateCommand.Parameters.Add("@RegFunction", SqlDbType.TinyInt).SourceColumn = "RegFunction"

            'Delete Command
            command = EmployeeDAC.MakeDeleteSQLString()
            ' The delete command needs only @Id. Rows are deleted by key alone, with no check of
            ' the other columns.
            adapter.DeleteCommand = New SqlCommand(command)
            adapter.DeleteCommand.CommandType = CommandType.Text
            adapter.DeleteCommand.Parameters.Add("@Id", SqlDbType.VarChar, 50).SourceColumn = "Id"
            Return adapter
        End Function

        Private Shared Function MakeSelectSQLString(s As SearchEmployee, parameters As SqlParameterCollection) As String
            Dim sBuilder As New StringBuilder
            Dim hasWhere As Boolean
            ' True here means no WHERE keyword has been written yet. The first block that adds a
            ' condition writes " Where " and sets it False, and every later block writes " and ".
            hasWhere = True

            ' The LEFT JOIN keeps employees that have no company; for them Company.Name, and so
            ' CompanyName, come back NULL.
            sBuilder.Append("Select Employees.Id , Employees.UserId, Employees.EmployeeNo, Employees.Name, Employees.Firstname, Employees.Lastname, Employees.Department, Employees.Title, Employees.Phone, Employees.HomePhone, Employees.Mobile, Employees.MailAddress, Employees.WebAddress, Employees.InStatus, Employees.RegDate, Employees.InDate, Employees.OutDate, Employees.Barcode, Employees.CompanyId, Employees.RegFunction, Company.Name as CompanyName From Employees LEFT JOIN COMPANY ON Employees.CompanyId = Company.Id")

            ' The field match applies only when the field name, the match mode and the value are
            ' all non-empty. If any one of them is empty the whole block is skipped.
            If s.Field <> "" And s.FieldMatchMode <> "" And s.FieldValue <> "" Then
                If hasWhere Then
                    sBuilder.Append(" Where ")
                    hasWhere = False
                Else
                    sBuilder.Append(" and ")
                End If
                ' The field name goes into the SQL text and not into a parameter, because a column
                ' cannot be bound as a parameter. Quoting it as an identifier keeps it as one
                ' column name.
                Dim fieldColumn As String = "Employees." & EmployeeDAC.QuoteColumnName(s.Field)
                ' Modes: 0 is like, 1 is not like, 2 is contains and 3 is does not contain.
                Select Case s.FieldMatchMode
                    Case 0
                        ' In modes 0 and 1 the value is used as the pattern unchanged. A value of
                        ' "Sm%" in mode 0 matches names that begin with Sm, and a value with no
                        ' wildcard matches the exact text only.
                        sBuilder.Append(fieldColumn & " like @FieldValue")
                    Case 1
                        sBuilder.Append(fieldColumn & " not like @FieldValue")
                    Case 2
                        ' Modes 2 and 3 add % on both sides in SQL. With "Sm", mode 2 matches any
                        ' value that contains Sm, and any % or _ in the value still acts as a
                        ' wildcard.
                        sBuilder.Append(fieldColumn & " like '%' + @FieldValue + '%'")
                    Case 3
                        sBuilder.Append(fieldColumn & " not like '%' + @FieldValue + '%'")
                End Select
                ' The value is always sent as a parameter, so quotes in it cannot change the
                ' statement.
                parameters.AddWithValue("@FieldValue", s.FieldValue)
            End If

            ' The free-text filter matches any of eight Employees columns, or a company whose name
            ' contains the text. The contains tests are joined with Or inside one set of
            ' parentheses, so that the later " and " conditions apply to all of them together.
            If s.Text <> "" Then
                If hasWhere Then
                    sBuilder.Append(" Where ")
                    hasWhere = False
                Else
                    sBuilder.Append(" and ")
                End If
                ' Tools.StripIllegals runs on the raw text first, and the result is what gets
                ' matched.
                Dim filter As String = Tools.StripIllegals(s.Text, 0)
                ' RegDate is a date column. Like on it compares SQL Server's text form of the date
                ' with the filter, so a filter that is a date typed in another format may not
                ' match.
                sBuilder.Append("(Employees.Name Like '%' + @Filter + '%' Or Employees.Title Like '%' + @Filter + '%' Or Employees.Department Like '%' + @Filter + '%' Or Employees.Phone Like '%' + @Filter + '%' Or Employees.HomePhone Like '%' + @Filter + '%' Or Employees.Mobile Like '%' + @Filter + '%' Or Employees.MailAddress Like '%' + @Filter + '%' Or Employees.WebAddress Like '%' + @Filter + '%' Or Employees.RegDate Like '%' + @Filter + '%' Or Employees.CompanyId In (Select Company.Id From Company Where Company.Name Like '%' + @Filter + '%'))")
                ' If StripIllegals returns Nothing, an empty string is sent. The pattern then
                ' becomes '%%', which matches every non-NULL value in these columns.
                parameters.AddWithValue("@Filter", If(filter, ""))
            End If

            ' The company block runs whenever Company.ID is not Nothing. An empty-string ID still
            ' enters the block, and in mode 0 gives '%%', which matches every non-NULL CompanyId.
            If Not s.Company.ID Is Nothing Then 'Company id supplied
                If hasWhere Then
                    sBuilder.Append(" Where ")
                    hasWhere = False
                Else
                    sBuilder.Append(" and ")
                End If
                Dim comid As String = s.Company.ID
                ' Modes 0 and 1 match part of the company ID (contains or not). Mode 2 asks for
                ' employees with no company and mode 3 for employees with any company.
                Select Case s.CompanyMatchMode
                    Case 0
                        sBuilder.Append("Employees.CompanyId Like '%' + @CompId + '%'")
                    Case 1
                        sBuilder.Append("Employees.CompanyId Not Like '%' + @CompId + '%'")
                    Case 2
                        ' Modes 2 and 3 do not reference @CompId. The value is still added below,
                        ' and SQL Server accepts a parameter that the text does not use.
                        sBuilder.Append("Employees.CompanyId IS NULL")
                    Case 3
                        sBuilder.Append("Employees.CompanyId IS NOT NULL")
                End Select
                parameters.AddWithValue("@CompId", comid)
            End If

            ' The site filter is always appended. It tests the Company side of the LEFT JOIN, so
            ' an employee with no matching company row has a null LocationId. Such a row belongs
            ' to no site, so it passes only in company mode 2, which asks for it.
            If hasWhere Then
                sBuilder.Append(" Where ")
                hasWhere = False
            Else
                sBuilder.Append(" and ")
            End If
            sBuilder.Append(If(s.Company.ID IsNot Nothing AndAlso s.CompanyMatchMode = "2", "(Company.LocationId = @Location OR Company.Id IS NULL)", "Company.LocationId = @Location"))
            ' The site comes from the application setting Location, and Nothing is sent as an
            ' empty string. Outside company mode 2, only employees whose company has a LocationId
            ' equal to that value are returned.
            parameters.AddWithValue("@Location", If(My.Settings.Location, ""))
            ' Results are ordered by employee Name. The Fill loop and GetData keep that order in
            ' the list or table.
            sBuilder.Append(" Order by Employees.Name")

            Return sBuilder.ToString()
        End Function

        ''' <summary>
        ''' Wraps the name in square brackets and doubles any ']' inside it. "Phone" becomes
        ''' "[Phone]", and "a]b" becomes "[a]]b]", so the text is read as one identifier. The
        ''' builder is only used for quoting and is disposed when the Using block ends.
        ''' </summary>
        Private Shared Function QuoteColumnName(name As String) As String
            Using builder As New SqlCommandBuilder()
                Return builder.QuoteIdentifier(name)
            End Using
        End Function

        Private Shared Function MakeInsertSQLString() As String
            Dim sqlstr As New StringBuilder
            'Insert Employees
            sqlstr.Append("Insert into Employees (Id, UserId, EmployeeNo, Firstname, Lastname, Name, Department, Title, Phone, HomePhone, Mobile, MailAddress, WebAddress, InStatus, RegDate, InDate, OutDate, BarCode, CompanyId, RegFunction) values (@Id, @UserId, @EmployeeNo, @fn, @ln, @Name, @dep, @Title, @Phone, @HomePhone, @Mobile, @MailAddress, @WebAddress, @InStatus, @RegDate, @InDate, @OutDate, @BarCode, @CompanyId, @RegFunction)")

            Return sqlstr.ToString

        End Function

        ''' <summary>
        ''' The UPDATE matches one row by Id and sets the columns listed in this statement.
        ''' </summary>
        Private Shared Function MakeUpdateSQLString() As String
            Dim sqlstr As New StringBuilder
            sqlstr.Append("Update Employees Set Name= @Name, Firstname=@fn, Lastname=@ln, Department=@dep, Title=@Title, Phone=@Phone, HomePhone=@HomePhone,Mobile=@Mobile,MailAddress=@MailAddress, WebAddress=@WebAddress,InStatus=@InStatus, RegDate=@RegDate, InDate=@InDate, OutDate=@OutDate, Barcode=@Barcode, Companyid=@Companyid, RegFunction=@Regfunction From Employees Where Id = @Id")

            Return sqlstr.ToString
        End Function

        ''' <summary>
        ''' Deletes by Id only. When no row has that Id, nothing is deleted and no error is raised.
        ''' </summary>
        Private Shared Function MakeDeleteSQLString() As String
            Dim sqlstr As New StringBuilder
            'Delete Employees
            sqlstr.Append("Delete From Employees Where Id = @Id")
            Return sqlstr.ToString
        End Function

#End Region
#Region "Custom Object methods"
        ''' <summary>
        ''' Runs the search select through a reader and builds one Employee per row. Errors go to
        ''' HandleError and are not thrown again, so after a failure the list holds only the rows
        ''' read before it, possibly none. GetList(s) is the only caller shown.
        ''' </summary>
        Private Shared Sub Fill(list As List(Of Employee), s As Types.SearchEmployee)
            Try
                EmployeesDataAdapter = CreateDataAdapter(s)
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                ' ExecuteReader needs an open connection, so the connection from
                ' ConnectionManager.GetConnection is already open at this point.
                Dim dataReader As SqlDataReader = EmployeesDataAdapter.SelectCommand.ExecuteReader
                If dataReader.HasRows Then
                    While dataReader.Read
                        list.Add(New Types.Employee(dataReader))
                    End While
                End If
                dataReader.Close()
            Catch ex As SqlException
                ' Only here, in the SqlException handler, is the server's ErrorCode passed on;
                ' other exceptions pass 0.
                HandleError(ex.Message, ex.ErrorCode, "Employee.Fill()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "Employee.Fill()", 0, False)
            Finally
                ' Closing the connection also ends a reader left open by an exception. Disposing
                ' the shared adapter means the next method must assign a new one.
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
        End Sub
#End Region
#Region "Dataset methods"
        ''' <summary>
        ''' Fills the fixed-schema table through the search adapter, so the columns and the
        ''' CompanyName alias line up with DefineEmployeeTableSchema. Unlike Fill, this method logs
        ''' a failure and then throws it again to the caller.
        ''' </summary>
        Public Shared Function GetData(s As SearchEmployee) As DataSet
            Dim ds As DataSet = EmployeeDAC.CreateEmployeeDataSet
            EmployeesDataAdapter = EmployeeDAC.CreateDataAdapter(s)
            Try
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                ' Fill keeps the schema and the Id primary key defined above. A second row with
                ' the same Id would raise a constraint error.
                EmployeesDataAdapter.Fill(ds.Tables(0))
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "EmployeeDAC.GetData()", 1, False)
                ' Throw with no argument keeps the original exception and its stack trace for the
                ' caller.
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "EmployeeDAC.GetData()", 0, False)
                Throw
            Finally
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
            Return ds
        End Function

        ''' <summary>
        ''' Loads every employee without any search or site filter.
        ''' </summary>
        Public Shared Function GetData() As DataSet
            Dim ds As DataSet = EmployeeDAC.CreateEmployeeDataSet
            ' Select * returns only the Employees columns, so CompanyName stays empty. With the
            ' adapter's default MissingSchemaAction, any table column not defined in the schema is
            ' added to the DataTable during Fill.
            EmployeesDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From Employees order by Name"))
            Try
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                EmployeesDataAdapter.Fill(ds.Tables(0))
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "EmployeeDAC.GetData()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "EmployeeDAC.GetData()", 0, False)
                Throw
            Finally
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
            Return ds
        End Function

        ''' <summary>
        ''' Loads the employees of one company, matched by exact CompanyId, with no site filter.
        ''' </summary>
        Public Shared Function GetData(comp As String) As DataSet
            Dim ds As DataSet = EmployeeDAC.CreateEmployeeDataSet
            EmployeesDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From Employees Where CompanyId=@CompanyId Order by Name"))
            ' A Nothing company is sent as an empty string. Because = never matches NULL,
            ' employees whose CompanyId is NULL are not returned.
            EmployeesDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyId", If(comp, ""))
            Try
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                EmployeesDataAdapter.Fill(ds.Tables(0))
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "EmployeeDAC.GetData()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "EmployeeDAC.GetData()", 0, False)
                Throw
            Finally
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
            Return ds

        End Function

        ''' <summary>
        ''' Same query as GetData() with no arguments, but returns Employee objects built from each
        ''' reader row. Errors are logged and thrown again.
        ''' </summary>
        Public Shared Function GetList() As List(Of Types.Employee)
            Dim list As New List(Of Types.Employee)
            EmployeesDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From Employees Order By Name"))
            Try
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                ' The reader is not closed by name. Closing the connection in Finally ends it.
                Dim dataReader As SqlDataReader = EmployeesDataAdapter.SelectCommand.ExecuteReader
                If dataReader.HasRows Then
                    While dataReader.Read
                        Dim employee As New Types.Employee(dataReader)
                        list.Add(employee)
                    End While
                End If

            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "EmployeeDAC.GetData()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "EmployeeDAC.GetData()", 0, False)
                Throw
            Finally
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
            Return list
        End Function

        ''' <summary>
        ''' List form of GetData(comp): an exact CompanyId match, with Nothing sent as an empty
        ''' string.
        ''' </summary>
        Public Shared Function GetList(comp As String) As List(Of Types.Employee)
            Dim list As New List(Of Types.Employee)
            EmployeesDataAdapter = New SqlDataAdapter(New SqlCommand("Select * From Employees Where CompanyId=@CompanyId Order by Name"))
            EmployeesDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyId", If(comp, ""))
            Try
                EmployeesDataAdapter.SelectCommand.Connection = ConnectionManager.GetConnection
                Dim dataReader As SqlDataReader = EmployeesDataAdapter.SelectCommand.ExecuteReader
                If dataReader.HasRows Then
                    While dataReader.Read
                        Dim employee As New Types.Employee(dataReader)
                        list.Add(employee)
                    End While
                End If

            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "EmployeeDAC.GetData()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "EmployeeDAC.GetData()", 0, False)
                Throw
            Finally
                If EmployeesDataAdapter.SelectCommand.Connection IsNot Nothing Then EmployeesDataAdapter.SelectCommand.Connection.Close()
                EmployeesDataAdapter.Dispose()
            End Try
            Return list
        End Function

        ''' <summary>
        ''' Writes the changes in the caller's DataSet in three passes: added rows, then modified
        ''' rows, then deleted rows. Each pass takes a copy of the rows in that state, sends the
        ''' copy with the matching command and merges the copy back. A Nothing DataSet does nothing.
        ''' Exceptions from Update are not caught here, so they reach the caller.
        ''' </summary>
        Public Shared Sub SaveData(ByRef changesDataSet As DataSet)
            If Not changesDataSet Is Nothing Then
                ' Loads dispose the shared adapter, so a new one is made. Its commands share a
                ' closed connection, which Update opens and closes around each batch.
                EmployeesDataAdapter = EmployeeDAC.CreateDataAdapter(New SearchEmployee)
                ' A new connection built from the connection string is used, not GetConnection.
                ' The same connection object serves all three commands.
                Dim con As New SqlConnection(ConnectionManager.ConnectionString)
                EmployeesDataAdapter.InsertCommand.Connection = con
                EmployeesDataAdapter.UpdateCommand.Connection = con
                EmployeesDataAdapter.DeleteCommand.Connection = con
                ' GetChanges returns Nothing when no row is in the asked state, which is why each
                ' pass checks for Nothing first.
                Dim ds As DataSet = changesDataSet.GetChanges(DataRowState.Added)
                If Not ds Is Nothing Then
                    EmployeesDataAdapter.Update(ds.Tables("Employees"))
                    ' Merge matches the copy's rows to the caller's rows by the Id primary key and
                    ' carries the values back into the caller's set.
                    changesDataSet.Merge(ds)
                End If

                ' Rows that are both new and edited are still in the Added state, so the insert
                ' pass wrote them and this pass does not see them.
                ds = changesDataSet.GetChanges(DataRowState.Modified)
                If Not ds Is Nothing Then
                    EmployeesDataAdapter.Update(ds.Tables("Employees"))
                    changesDataSet.Merge(ds)
                End If

                ' The delete pass uses only each row's Id, through the delete command's single
                ' parameter.
                ds = changesDataSet.GetChanges(DataRowState.Deleted)
                If Not ds Is Nothing Then
                    EmployeesDataAdapter.Update(ds.Tables("Employees"))
                    changesDataSet.Merge(ds)
                End If
            End If
        End Sub
#End Region

#Region "Custom object and sqldatareader methods"
        ''' <summary>
        ''' Search into objects. Because Fill does not throw, errors show up as an empty or short
        ''' list, not as an exception.
        ''' </summary>
        Public Shared Function GetList(s As SearchEmployee) As List(Of Employee)
            Dim list As New List(Of Employee)
            Fill(list, s)
            Return list
        End Function
        'Save list 
        Public Shared Sub SaveList(ByRef list As BindingList(Of Employee))
            If Not list Is Nothing Then
                For Each e As Employee In list
                Next
            End If
        End Sub

        'Get employee
        Public Shared Function GetEmployee(id As String) As Employee
            ' Returns a new Employee even when no row matches, so callers cannot tell "not found"
            ' from a row with empty fields except by looking at Id. Nothing means the query
            ' failed.
            Dim employee As New Types.Employee
            Dim command As New SqlCommand()
            Try
                command.Connection = ConnectionManager.GetConnection
                command.CommandText = "Select * From Employees where Id = @Id"
                command.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
                ' An empty id is swapped for a fresh GUID, which matches no row. GetEmployee("")
                ' therefore returns the blank Employee and not an error.
                command.Parameters("@Id").Value = IIf(id = "", Guid.NewGuid.ToString(), id)
                Dim dataReader As SqlDataReader = command.ExecuteReader
                If dataReader.HasRows Then
                    ' Id is the key, so at most one row comes back. If there were more, each row's
                    ' values would overwrite the last.
                    While dataReader.Read
                        'Id, UserId, EmployeeNo, Firstname, Lastname, Name, Department, Phone, HomePhone, Mobile, MailAddress, WebAddress, InStatus, RegDate, InDate, BarCode, CompanyId
                        employee.Id = Tools.Safe(dataReader, "Id")
                        employee.UserName = Tools.Safe(dataReader, "UserId")
                        employee.EmployeeNo = Tools.Safe(dataReader, "EmployeeNo")
                        employee.Name = Tools.Safe(dataReader, "Name")
                        employee.FirstName = Tools.Safe(dataReader, "Firstname")
                        employee.LastName = Tools.Safe(dataReader, "Lastname")
                        employee.Department = Tools.Safe(dataReader, "Department")
                        employee.Title = Tools.Safe(dataReader, "Title")
                        employee.Phone = Tools.Safe(dataReader, "Phone")
                        employee.HomePhone = Tools.Safe(dataReader, "HomePhone")
                        employee.Mobile = Tools.Safe(dataReader, "Mobile")
                        employee.MailAddress = Tools.Safe(dataReader, "MailAddress")
                        employee.WebAddress = Tools.Safe(dataReader, "WebAddress")
                        employee.Status = Tools.SafeInt(dataReader, "InStatus")
                        employee.RegDate = Tools.SafeDate(dataReader, "RegDate")
                        employee.InDate = Tools.SafeDate(dataReader, "InDate")
                        employee.OutDate = Tools.SafeDate(dataReader, "OutDate")
                        employee.Barcode = Tools.Safe(dataReader, "BarCode")
                        employee.CompanyId = Tools.Safe(dataReader, "CompanyId")
                        employee.RegFunction = Tools.SafeInt(dataReader, "RegFunction")
                    End While
                End If
                dataReader.Close()

                ' This Return sits inside Try, so Finally still closes the connection and disposes
                ' the command before the value goes out.
                Return employee

            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "Employee.GetEmployee()", 1, False)
                ' Nothing is returned only here and on the line after the next Catch, so Nothing
                ' always means an exception was logged.
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "Employee.GetEmployee()", 0, False)
                Return Nothing
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Upsert by Id: it runs an UPDATE and, when no row matched, an INSERT with the same
        ''' parameter values. Errors are logged and thrown again.
        ''' </summary>
        Public Shared Sub Save(e As Employee)
            Dim command As New SqlCommand()
            Try
                command.Connection = ConnectionManager.GetConnection
                ' The same parameters serve both statements; only CommandText changes before the
                ' INSERT.
                command.CommandText = "Update Employees set UserId = @Uid, EmployeeNo = @EmpNo, Name = @Name, Firstname=@fn, Lastname=@ln, Department=@dep, Title = @Title, Phone = @Phone, HomePhone = @HPhone, Mobile = @MPhone, MailAddress = @Mail, WebAddress = @Web, InStatus = @Status, RegDate = @RegDate, InDate = @Indate, OutDate = @OutDate, Barcode = @Barcode, CompanyId = @Company, RegFunction = @RegFunc Where Id = @Id"
                ' The third argument is a SourceColumn name. It has no effect on a command run
                ' directly, because the values are set by hand below.
                command.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
                command.Parameters.Add("@UId", SqlDbType.VarChar, 50, "UserId")
                command.Parameters.Add("@EmpNo", SqlDbType.VarChar, 50, "EmployeeNo")
                command.Parameters.Add("@Name", SqlDbType.VarChar, 100, "Name")
                command.Parameters.Add("@fn", SqlDbType.VarChar, 50, "Firstname")
                command.Parameters.Add("@ln", SqlDbType.VarChar, 50, "Lastname")
                command.Parameters.Add("@dep", SqlDbType.VarChar, 50, "Department")
                command.Parameters.Add("@Title", SqlDbType.VarChar, 50, "Title")
                command.Parameters.Add("@Phone", SqlDbType.VarChar, 50, "Phone")
                command.Parameters.Add("@HPhone", SqlDbType.VarChar, 50, "HomePhone")
                command.Parameters.Add("@MPhone", SqlDbType.VarChar, 50, "Mobile")
                command.Parameters.Add("@Mail", SqlDbType.VarChar, 100, "MailAddress")
                command.Parameters.Add("@Web", SqlDbType.VarChar, 100, "WebAddress")
                command.Parameters.Add("@Status", SqlDbType.TinyInt, 2, "InStatus")
                command.Parameters.Add("@RegDate", SqlDbType.DateTime, 8, "RegDate")
                command.Parameters.Add("@InDate", SqlDbType.DateTime, 8, "InDate")
                command.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
                command.Parameters.Add("@Barcode", SqlDbType.VarChar, 50, "Barcode")
                command.Parameters.Add("@Company", SqlDbType.VarChar, 50, "CompanyId")
                command.Parameters.Add("@RegFunc", SqlDbType.TinyInt, 2, "RegFunction")

                ' If e.Id is empty, a new GUID is used, which makes the UPDATE match nothing, so
                ' the INSERT stores the employee under that GUID. The GUID is not copied back into
                ' e, so a caller that needs the new Id must set e.Id before calling.
                command.Parameters("@Id").Value = IIf(e.Id = "", Guid.NewGuid.ToString(), e.Id)
                ' IIf evaluates both branches and returns Object. Each empty text field is stored
                ' as NULL, not as an empty string.
                command.Parameters("@UId").Value = IIf(e.UserName = "", DBNull.Value, e.UserName)
                command.Parameters("@Name").Value = IIf(e.Name = "", DBNull.Value, e.Name)
                command.Parameters("@fn").Value = IIf(e.FirstName = "", DBNull.Value, e.FirstName)
                command.Parameters("@ln").Value = IIf(e.LastName = "", DBNull.Value, e.LastName)
                command.Parameters("@dep").Value = IIf(e.Department = "", DBNull.Value, e.Department)
                command.Parameters("@EmpNo").Value = IIf(e.EmployeeNo = "", DBNull.Value, e.EmployeeNo)
                command.Parameters("@Title").Value = IIf(e.Title = "", DBNull.Value, e.Title)
                command.Parameters("@Phone").Value = IIf(e.Phone = "", DBNull.Value, e.Phone)
                command.Parameters("@HPhone").Value = IIf(e.HomePhone = "", DBNull.Value, e.HomePhone)
                command.Parameters("@MPhone").Value = IIf(e.Mobile = "", DBNull.Value, e.Mobile)
                command.Parameters("@Mail").Value = IIf(e.MailAddress = "", DBNull.Value, e.MailAddress)
                command.Parameters("@Web").Value = IIf(e.WebAddress = "", DBNull.Value, e.WebAddress)
                ' A status of 0 is stored as NULL. A status of 1 is stored as 1.
                command.Parameters("@Status").Value = IIf(e.Status = 0, DBNull.Value, e.Status)
                ' For a Date, "= Nothing" is true only for the default value 01/01/0001 00:00:00.
                ' An unset date is therefore stored as NULL and not as a value outside the
                ' DateTime range.
                command.Parameters("@RegDate").Value = IIf(e.RegDate = Nothing, DBNull.Value, e.RegDate)
                command.Parameters("@InDate").Value = IIf(e.InDate = Nothing, DBNull.Value, e.InDate)
                command.Parameters("@Outdate").Value = IIf(e.OutDate = Nothing, DBNull.Value, e.OutDate)
                command.Parameters("@BarCode").Value = IIf(e.Barcode = "", DBNull.Value, e.Barcode)
                ' In VB, comparing a String with Nothing using = is true for both Nothing and "",
                ' so an empty or missing CompanyId is stored as NULL.
                command.Parameters("@Company").Value = IIf(e.CompanyId = Nothing, DBNull.Value, e.CompanyId)
                ' For a number, "= Nothing" means zero, so a RegFunction of 0 is stored as NULL.
                command.Parameters("@Regfunc").Value = IIf(e.RegFunction = Nothing, DBNull.Value, e.RegFunction)

                ' ExecuteNonQuery returns the number of rows the UPDATE changed. A value of 0
                ' means no row had this Id, and only then is the INSERT run.
                If command.ExecuteNonQuery <= 0 Then
                    'INSERT Employees
                    command.CommandText = "Insert into Employees (Id,UserId,EmployeeNo,Firstname,Lastname,Name,Department,Title,Phone,HomePhone,Mobile,MailAddress,WebAddress,InStatus,RegDate,InDate,OutDate,Barcode,CompanyId,RegFunction) Values(@Id,@UId,@EmpNo,@fn,@ln,@Name,@dep,@Title, @Phone,@HPhone,@MPhone,@Mail,@Web,@Status,@RegDate,@InDate,@OutDate, @Barcode,@Company,@RegFunc)"
                    command.ExecuteNonQuery()
                End If
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "Employees.Save()", 1, False)
                ' The exception is thrown again after logging, so a failed save reaches the
                ' caller, unlike GetEmployee and Delete.
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "Employees.Save()", 0, False)
                Throw
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Upsert keyed on the user name and company instead of Id. An employee is found by UserId
        ''' plus CompanyId, with two NULL company values counted as equal. It also writes
        ''' MagnetCode, which Save does not touch. Errors are logged and thrown again.
        ''' </summary>
        Public Shared Sub SaveFromAD(e As Employee)
            Dim command As New SqlCommand()
            Try
                command.Connection = ConnectionManager.GetConnection
                ' Plain = never matches NULL. The extra "CompanyId IS NULL AND @Company IS NULL"
                ' test lets a user with no company find their existing row, so a second row is not
                ' inserted for them.
                command.CommandText = "Update Employees set UserId = @Uid, EmployeeNo = @EmpNo, Name = @Name, Firstname=@fn, Lastname=@ln, Department=@dep, Title = @Title, Phone = @Phone, HomePhone = @HPhone, Mobile = @MPhone, MailAddress = @Mail, WebAddress = @Web, InStatus = @Status, RegDate = @RegDate, InDate = @Indate, OutDate = @OutDate, BarCode = @Barcode, MagnetCode = @Magnet, CompanyId = @Company, RegFunction = @RegFunc Where UserId = @Uid and (CompanyId = @Company OR (CompanyId IS NULL AND @Company IS NULL))"
                command.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
                command.Parameters.Add("@UId", SqlDbType.VarChar, 50, "UserId")
                command.Parameters.Add("@EmpNo", SqlDbType.VarChar, 50, "EmployeeNo")
                command.Parameters.Add("@Name", SqlDbType.VarChar, 100, "Name")
                command.Parameters.Add("@fn", SqlDbType.VarChar, 50, "Firstname")
                command.Parameters.Add("@ln", SqlDbType.VarChar, 50, "Lastname")
                command.Parameters.Add("@dep", SqlDbType.VarChar, 50, "Department")
                command.Parameters.Add("@Title", SqlDbType.VarChar, 50, "Title")
                command.Parameters.Add("@Phone", SqlDbType.VarChar, 50, "Phone")
                command.Parameters.Add("@HPhone", SqlDbType.VarChar, 50, "HomePhone")
                command.Parameters.Add("@MPhone", SqlDbType.VarChar, 50, "Mobile")
                command.Parameters.Add("@Mail", SqlDbType.VarChar, 100, "MailAddress")
                command.Parameters.Add("@Web", SqlDbType.VarChar, 100, "WebAddress")
                command.Parameters.Add("@Status", SqlDbType.TinyInt, 2, "InStatus")
                command.Parameters.Add("@RegDate", SqlDbType.DateTime, 8, "RegDate")
                command.Parameters.Add("@InDate", SqlDbType.DateTime, 8, "InDate")
                command.Parameters.Add("@OutDate", SqlDbType.DateTime, 8, "OutDate")
                command.Parameters.Add("@Barcode", SqlDbType.VarChar, 50, "BarCode")
                command.Parameters.Add("@Magnet", SqlDbType.VarChar, 50, "MagnetCode")
                command.Parameters.Add("@Company", SqlDbType.VarChar, 50, "CompanyId")
                command.Parameters.Add("@RegFunc", SqlDbType.TinyInt, 2, "RegFunction")

                command.Parameters("@Id").Value = IIf(e.Id = "", Guid.NewGuid.ToString(), e.Id)
                command.Parameters("@UId").Value = IIf(e.UserName = "", DBNull.Value, e.UserName)
                command.Parameters("@Name").Value = IIf(e.Name = "", DBNull.Value, e.Name)
                command.Parameters("@fn").Value = IIf(e.FirstName = "", DBNull.Value, e.FirstName)
                command.Parameters("@ln").Value = IIf(e.LastName = "", DBNull.Value, e.LastName)
                command.Parameters("@dep").Value = IIf(e.Department = "", DBNull.Value, e.Department)
                command.Parameters("@EmpNo").Value = IIf(e.EmployeeNo = "", DBNull.Value, e.EmployeeNo)
                command.Parameters("@Title").Value = IIf(e.Title = "", DBNull.Value, e.Title)
                command.Parameters("@Phone").Value = IIf(e.Phone = "", DBNull.Value, e.Phone)
                command.Parameters("@HPhone").Value = IIf(e.HomePhone = "", DBNull.Value, e.HomePhone)
                command.Parameters("@MPhone").Value = IIf(e.Mobile = "", DBNull.Value, e.Mobile)
                command.Parameters("@Mail").Value = IIf(e.MailAddress = "", DBNull.Value, e.MailAddress)
                command.Parameters("@Web").Value = IIf(e.WebAddress = "", DBNull.Value, e.WebAddress)
                command.Parameters("@Status").Value = IIf(e.Status = 0, DBNull.Value, e.Status)
                command.Parameters("@RegDate").Value = IIf(e.RegDate = Nothing, DBNull.Value, e.RegDate)
                command.Parameters("@InDate").Value = IIf(e.InDate = Nothing, DBNull.Value, e.InDate)
                command.Parameters("@Outdate").Value = IIf(e.OutDate = Nothing, DBNull.Value, e.OutDate)
                command.Parameters("@BarCode").Value = IIf(e.Barcode = "", DBNull.Value, e.Barcode)
                command.Parameters("@Magnet").Value = IIf(e.Barcode = "", DBNull.Value, e.Barcode)
                ' An empty CompanyId becomes NULL, which is what the null branch of the WHERE
                ' tests for.
                command.Parameters("@Company").Value = IIf(e.CompanyId = Nothing, DBNull.Value, e.CompanyId)
                command.Parameters("@Regfunc").Value = IIf(e.RegFunction = Nothing, DBNull.Value, e.RegFunction)

                If e.UserName <> "" Then
                    ' A blank user name skips the UPDATE entirely, because "UserId = @Uid" with
                    ' NULL matches nothing. When a user name is given, the INSERT runs only if the
                    ' UPDATE changed no row.
                    If command.ExecuteNonQuery <= 0 Then
                        'INSERT Employees
                        command.CommandText = "Insert into Employees Values(@Id,@UId,@EmpNo,@fn,@ln,@Name,@dep,@Title, @Phone,@HPhone,@MPhone,@Mail,@Web,@Status,@RegDate,@InDate,@OutDate, @Barcode,@Magnet,@Company,@RegFunc)"
                        command.ExecuteNonQuery()
                    End If
                Else
                    ' This INSERT has no column list, so its 21 values fill the Employees columns
                    ' in table order. The order of the table's columns must match this value list,
                    ' or values land in the wrong columns or the statement fails.
                    command.CommandText = "Insert into Employees Values(@Id,@UId,@EmpNo,@fn,@ln,@Name,@dep,@Title, @Phone,@HPhone,@MPhone,@Mail,@Web,@Status,@RegDate,@InDate,@OutDate, @Barcode,@Magnet,@Company,@RegFunc)"
                    command.ExecuteNonQuery()
                End If

            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "Employee.SaveFromAD", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "Employee.SaveFromAD", 0, False)
                Throw
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Deletes one employee by Id. It returns True whenever the statement ran, even if no row
        ''' had that Id, and False only when an exception was logged.
        ''' </summary>
        Public Shared Function Delete(id As String) As Boolean
            Dim command As New SqlCommand()
            Try
                command.Connection = ConnectionManager.GetConnection
                command.CommandText = "Delete From Employees Where Id = @Id"
                command.Parameters.Add("@Id", SqlDbType.VarChar, 50, "Id")
                ' An empty id becomes a random GUID, so Delete("") removes nothing and still
                ' returns True.
                command.Parameters("@Id").Value = IIf(id = "", Guid.NewGuid.ToString(), id)
                command.ExecuteNonQuery()
                ' This Return sits inside Try, so Finally closes the connection before the caller
                ' sees True.
                Return True
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "Employee.Delete()", 1, False)
                ' The exception is not thrown again; False is the only failure signal a caller
                ' gets.
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "Employee.Delete()", 0, False)
                Return False
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function
#End Region
    End Class
End Namespace
