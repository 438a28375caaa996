' Builds a SQL Server connection string from an ini file beside the executable, hands out opened
' connections, and loads company rows into Company objects. ConnectionManager keeps the connection
' string and credentials in shared fields, so MakeConnectionString must run before any
' GetConnection call, with Username and Password set first when the ini asks for them. Both
' GetCompanies overloads take a connection from GetConnection, read each returned row into a new
' list held in the shared Companies field, and close the connection in their Finally block. The
' connection code logs errors and rethrows them, while the company loaders log them, show a
' message box and return Nothing.
Imports System.Data.SqlClient


Namespace DataAccess
#Region "ConnectionManager"
    Public NotInheritable Class ConnectionManager
        ''' <summary>
        ''' Read only by MakeConnectionString on the branch where the ini Trusted value is true, and
        ''' copied into the string at that moment, so it must be assigned before that call.
        ''' </summary>
        Friend Shared Username As String
        Friend Shared Password As String

        ''' <summary>
        ''' Written by MakeConnectionString and read by every GetConnection call; it stays Nothing
        ''' until MakeConnectionString succeeds, and later ini or credential changes have no effect
        ''' until it runs again.
        ''' </summary>
        Friend Shared ConnectionString As String

#Region "ConnectionString"
        ''' <summary>
        ''' All settings come from the Data section of Guestbook.ini in the application directory;
        ''' Server and Database go into the string as read, so an empty value gives an empty Data
        ''' Source or Initial Catalog.
        ''' </summary>
        Public Shared Sub MakeConnectionString()
            Dim Trusted As Boolean
            Try

                ' IIf evaluates both value arguments, so the file is read twice; a missing or
                ' empty key gives False, any other text is converted to Boolean, so "True" selects
                ' the credential branch, and text that is not a Boolean throws into the Catch
                ' below.
                Trusted = IIf(LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Trusted") = "", False, LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Trusted"))

                ' With Trusted false the string uses Windows integrated security and ignores
                ' Username and Password; Server "SQL1" and Database "GB" give "Data
                ' Source=SQL1;Initial Catalog=GB;Integrated Security=True".
                If Not Trusted Then
                    Dim Server As String = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Server")
                    Dim Db As String = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Database")
                    ConnectionString = "Data Source=" & Server & ";Initial Catalog=" & Db & ";Integrated Security=True"
                Else
                    Dim Server As String = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Server")
                    Dim Db As String = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Database")
                    Dim User As String = Username
                    Dim Pwd As String = Password
                    ' The builder only formats the user and password pair, quoting values that
                    ' contain separators such as semicolons; its output, e.g. "User
                    ' ID=guest;Password=x", follows the server and database parts and gets a
                    ' trailing semicolon.
                    Dim Credentials As New SqlConnectionStringBuilder()
                    Credentials.UserID = User
                    Credentials.Password = Pwd
                    ConnectionString = "Data Source=" & Server & ";Initial Catalog=" & Db & ";" & Credentials.ConnectionString & ";"
                End If

            Catch ex As Exception
                ' Failures are logged and rethrown, and because ConnectionString is assigned as
                ' the last step of each branch it keeps its previous value.
                HandleError(ex.ToString, 0, "DataAccess.MakeConnectionString()", 0, False)
                Throw
            End Try
        End Sub
#End Region

#Region "Get Connection"
        ''' <summary>
        ''' Returns an opened connection that the caller owns and must close; the company loaders do
        ''' this in their Finally blocks, and CleanUp does it for callers holding a command.
        ''' </summary>
        Public Shared Function GetConnection() As SqlConnection

            '****************************************************************
            ' Create a Connection object instance tied to the connection
            ' string.
            '****************************************************************
            Dim con As SqlConnection = New SqlConnection(ConnectionString)

            Try
                '****************************************************************
                ' Open a connection.
                '****************************************************************
                con.Open()

            Catch OsEx As SqlException
                ' Only a SqlException matching both this ErrorCode and this Number gets a second
                ' attempt: the calling thread is blocked for five seconds, Open is tried once
                ' more, and a failure there is logged and rethrown with no further retry.
                If OsEx.ErrorCode.Equals(-2146232060) AndAlso OsEx.Number.Equals(-2) Then
                    Dim TmpErrorMessage As String = OsEx.Errors(0).Message
                    Threading.Thread.Sleep(5000)
                    Try
                        con.Open()
                    Catch OsEx2 As SqlException
                        HandleError(OsEx2.ToString, OsEx2.ErrorCode, "DataAccess.GetConnection()", 1, False)
                        Throw
                    Catch ex As Exception
                        HandleError(ex.ToString, 0, "DataAccess.GetConnection()", 0, False)
                        Throw
                    End Try
                Else
                    ' Any other SqlException is logged once and rethrown; a Throw inside a Catch
                    ' block is not handled by sibling Catch clauses of the same Try, so the
                    ' general handler below does not log it again.
                    HandleError(OsEx.ToString, OsEx.ErrorCode, "DataAccess.GetConnection()", 1, False)
                    Throw
                End If
            Catch ex As Exception
                ' Reached only for non-SQL failures of the first Open, such as an unset or
                ' malformed connection string.
                HandleError(ex.ToString, 0, "DataAccess.GetConnection()", 0, False)
                Throw
            End Try

            '****************************************************************
            ' Return the now open Connection object.
            '****************************************************************
            Return con
        End Function
#End Region

#Region "CleanUp"
        ''' <summary>
        ''' Closes the connection before disposing the command; an exception is only logged, never
        ''' rethrown, and if con is Nothing the Close call fails first so cmd is not disposed.
        ''' </summary>
        Public Shared Sub CleanUp(ByRef cmd As SqlCommand, ByRef con As SqlConnection)
            Try
                ' Close the connection.
                con.Close()
                ' Dispose of the Command object.
                cmd.Dispose()
            Catch ex As Exception
                HandleError(ex.Message, 1, "ConManager.CleanUp()", 1, False)
            End Try
        End Sub
#End Region

    End Class

#End Region

#Region "CompanyDAC"
    Public NotInheritable Class CompanyDAC
        ''' <summary>
        ''' Replaced by a new list at the start of each call to either overload, so it holds the
        ''' latest result; when a call fails partway it keeps the rows read so far while the call
        ''' returns Nothing.
        ''' </summary>
        Public Shared Companies As List(Of Types.Company)

#Region "Get methods"

#Region "Get All"
        ''' <summary>
        ''' Loads every row of the Company table ordered by SCRPlassering and returns the same list
        ''' stored in Companies; an empty table gives an empty list, not Nothing.
        ''' </summary>
        Public Shared Function GetCompanies() As IList(Of Types.Company)
            Companies = New List(Of Types.Company)
            Dim cmd As SqlCommand = New SqlCommand("Select * From Company order by SCRPlassering")
            Dim cr As New LANBETEC.Guestbook.Utilities.Crypt.Crypto
            Dim index As Int16 = 0

            '****************************************************************
            ' Execute the Command, display errors directly, and return the
            ' results.
            '****************************************************************
            Try
                '****************************************************************
                ' Get a Connection.
                '****************************************************************
                cmd.Connection = ConnectionManager.GetConnection

                Dim dr As SqlDataReader = cmd.ExecuteReader

                If dr.HasRows Then

                    While dr.Read
                        Dim buff As New Types.Company

                        buff.Clear()
                        ' ID, Name, the four logo paths, EmployeeListPath and ListMode are
                        ' converted with no DBNull check, so a NULL in any of them throws and the
                        ' whole call returns Nothing after a message box.
                        buff.ID = CStr(dr.Item("ID"))
                        buff.Name = CStr(dr.Item("Name"))
                        buff.SCRPlassering = Tools.SafeInt(dr, "SCRPlassering")
                        buff.Location = Tools.Safe(dr, "LocationId")
                        buff.LogoSelfService = CStr(dr.Item("LogoPath"))
                        buff.LogoCompanySelector = Tools.Safe(dr, "LogoCompanySelector")
                        buff.LogoLabel = CStr(dr.Item("LabelLogoPath"))
                        buff.LogoParking = CStr(dr.Item("ParkingLabelLogoPath"))
                        buff.EmployeePath = CStr(dr.Item("EmployeeListPath"))
                        buff.ListMode = CShort(dr.Item("ListMode"))
                        ' Each IIf tests for DBNull and substitutes a default, otherwise the
                        ' column value is converted to the property type; a NULL SizeMode becomes
                        ' 1, a NULL ADTimeOutSec becomes 120 and a NULL ADSizeLimit becomes 0.
                        buff.SizeMode = IIf(dr.Item("SizeMode") Is DBNull.Value, 1, dr.Item("SizeMode"))

                        ' Import profile of images for labels
                        buff.LabelImgVisitor = IIf(dr.Item("LabelImgVisitor") Is DBNull.Value, False, dr.Item("LabelImgVisitor"))
                        buff.LabelImageAlign = IIf(dr.Item("LabelImgAlign") Is DBNull.Value, 1, dr.Item("LabelImgAlign"))
                        buff.ParkingImageAlign = IIf(dr.Item("ParkingImgAlign") Is DBNull.Value, 1, dr.Item("ParkingImgAlign"))


                        ' Import of variables for company 
                        buff.Login = IIf(dr.Item("ADLogin") Is DBNull.Value, False, dr.Item("ADLogin"))
                        buff.ObjectCategory = IIf(dr.Item("ADCategory") Is DBNull.Value, False, dr.Item("ADCategory"))
                        buff.Schema = IIf(dr.Item("ADSchema") Is DBNull.Value, False, dr.Item("ADSchema"))
                        buff.TimeOut = IIf(dr.Item("ADTimeOut") Is DBNull.Value, False, dr.Item("ADTimeOut"))
                        buff.ObjectCategoryName = IIf(dr.Item("ADCategoryName") Is DBNull.Value, "", dr.Item("ADCategoryName"))
                        buff.SchemaPath = IIf(dr.Item("ADSchemaPath") Is DBNull.Value, "", dr.Item("ADSchemaPath"))
                        buff.TimeOutSec = IIf(dr.Item("ADTimeOutSec") Is DBNull.Value, 120, dr.Item("ADTimeOutSec"))
                        buff.UserName = IIf(dr.Item("ADUsername") Is DBNull.Value, "", dr.Item("ADUsername"))
                        ' A NULL or empty ADPassword gives an empty Password and skips decryption,
                        ' so only non-empty stored text reaches Decrypt.
                        If dr.Item("ADPassword") Is DBNull.Value Then
                            buff.Password = ""

                        Else
                            If dr.Item("ADPassword") = "" Then
                                buff.Password = ""
                            Else
                                buff.Password = cr.Decrypt(dr.Item("ADPassword"))
                            End If
                        End If
                        buff.Synchronize = IIf(dr.Item("ADSynchronize") Is DBNull.Value, False, dr.Item("ADSynchronize"))
                        buff.SynchOverwriteManual = IIf(dr.Item("ADOverwriteManual") Is DBNull.Value, False, dr.Item("ADOverwriteManual"))
                        buff.SynchronizeDaily = IIf(dr.Item("ADSynchronizeDaily") Is DBNull.Value, False, dr.Item("ADSynchronizeDaily"))
                        ' A NULL ADSynchronizeTime defaults to the local date and time when the
                        ' row is read, so rows from one call can get slightly different values.
                        buff.SynchronizeAt = IIf(dr.Item("ADSynchronizeTime") Is DBNull.Value, Now, dr.Item("ADSynchronizeTime"))
                        buff.SizeLimit = IIf(dr.Item("ADSizeLimit") Is DBNull.Value, 0, dr.Item("ADSizeLimit"))

                        buff.Installation = IIf(dr.Item("MAGInstallationNo") Is DBNull.Value, "", dr.Item("MAGInstallationNo"))
                        buff.Card = IIf(dr.Item("MAGCardNo") Is DBNull.Value, "", dr.Item("MAGCardNo"))
                        buff.Version = IIf(dr.Item("MAGVersionNo") Is DBNull.Value, "", dr.Item("MAGVersionNo"))
                        buff.Separator = IIf(dr.Item("MAGSeparator") Is DBNull.Value, "", dr.Item("MAGSeparator"))

                        Companies.Add(buff)
                    End While
                Else

                End If
                ' The reader is closed before returning, and the Finally block then closes the
                ' connection and disposes the command on success and error paths alike.
                dr.Close()
                Return Companies

                '****************************************************************
                ' Display any connection errors. (No need to separately
                ' display errors related to opening the Reader.
                '****************************************************************
            Catch OsEx As SqlException
                ' SQL errors, including those GetConnection already logged and rethrew, are logged
                ' again, shown in a message box and turned into a Nothing result, so callers check
                ' for Nothing instead of catching exceptions.
                HandleError(OsEx.Message, OsEx.ErrorCode, "CompanyDAC.GetCompanies()", 1, False)
                MsgBox(OsEx.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "CompanyDAC.GetCompanies()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                ' cmd.Connection is still Nothing when GetConnection threw, because the assignment
                ' never ran, so this check keeps Close from being called on Nothing.
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try

        End Function
#End Region

#Region "Get by Location"
        ''' <summary>
        ''' Same column mapping and defaults as the parameterless overload, restricted to rows whose
        ''' LocationId equals the given value.
        ''' </summary>
        Public Shared Function GetCompanies(ByVal location As String) As IList(Of Types.Company)
            Companies = New List(Of Types.Company)
            Dim cmd As SqlCommand = New SqlCommand("Select * From Company where LocationId = @loc order by SCRPlassering")
            Dim cr As New LANBETEC.Guestbook.Utilities.Crypt.Crypto
            Dim index As Int16 = 0

            '****************************************************************
            ' Execute the Command, display errors directly, and return the
            ' results.
            '****************************************************************
            Try
                '****************************************************************
                ' Get a Connection.
                '****************************************************************
                cmd.Connection = ConnectionManager.GetConnection

                ' The location travels as a parameter instead of being concatenated into the SQL
                ' text; AddWithValue infers the parameter type from the String value.
                cmd.Parameters.AddWithValue("@loc", location)

                Dim dr As SqlDataReader = cmd.ExecuteReader

                If dr.HasRows Then

                    While dr.Read
                        Dim buff As New Types.Company

                        buff.Clear()
                        buff.ID = CStr(dr.Item("ID"))
                        buff.Name = CStr(dr.Item("Name"))
                        buff.SCRPlassering = Tools.SafeInt(dr, "SCRPlassering")
                        buff.Location = Tools.Safe(dr, "LocationId")
                        buff.LogoSelfService = CStr(dr.Item("LogoPath"))
                        buff.LogoCompanySelector = Tools.Safe(dr, "LogoCompanySelector")
                        buff.LogoLabel = CStr(dr.Item("LabelLogoPath"))
                        buff.LogoParking = CStr(dr.Item("ParkingLabelLogoPath"))
                        buff.EmployeePath = CStr(dr.Item("EmployeeListPath"))
                        buff.ListMode = CShort(dr.Item("ListMode"))
                        buff.SizeMode = IIf(dr.Item("SizeMode") Is DBNull.Value, 1, dr.Item("SizeMode"))

                        ' Import profile of images for labels
                        buff.LabelImgVisitor = IIf(dr.Item("LabelImgVisitor") Is DBNull.Value, False, dr.Item("LabelImgVisitor"))
                        buff.LabelImageAlign = IIf(dr.Item("LabelImgAlign") Is DBNull.Value, 1, dr.Item("LabelImgAlign"))
                        buff.ParkingImageAlign = IIf(dr.Item("ParkingImgAlign") Is DBNull.Value, 1, dr.Item("ParkingImgAlign"))


                        ' Import of variables for company 
                        buff.Login = IIf(dr.Item("ADLogin") Is DBNull.Value, False, dr.Item("ADLogin"))
                        buff.ObjectCategory = IIf(dr.Item("ADCategory") Is DBNull.Value, False, dr.Item("ADCategory"))
                        buff.Schema = IIf(dr.Item("ADSchema") Is DBNull.Value, False, dr.Item("ADSchema"))
                        buff.TimeOut = IIf(dr.Item("ADTimeOut") Is DBNull.Value, False, dr.Item("ADTimeOut"))
                        buff.ObjectCategoryName = IIf(dr.Item("ADCategoryName") Is DBNull.Value, "", dr.Item("ADCategoryName"))
                        buff.SchemaPath = IIf(dr.Item("ADSchemaPath") Is DBNull.Value, "", dr.Item("ADSchemaPath"))
                        buff.TimeOutSec = IIf(dr.Item("ADTimeOutSec") Is DBNull.Value, 120, dr.Item("ADTimeOutSec"))
                        buff.UserName = IIf(dr.Item("ADUsername") Is DBNull.Value, "", dr.Item("ADUsername"))
                        If dr.Item("ADPassword") Is DBNull.Value Then
                            buff.Password = ""

                        Else
                            If dr.Item("ADPassword") = "" Then
                                buff.Password = ""
                            Else
                                buff.Password = cr.Decrypt(dr.Item("ADPassword"))
                            End If
                        End If
                        buff.Synchronize = IIf(dr.Item("ADSynchronize") Is DBNull.Value, False, dr.Item("ADSynchronize"))
                        buff.SynchOverwriteManual = IIf(dr.Item("ADOverwriteManual") Is DBNull.Value, False, dr.Item("ADOverwriteManual"))
                        buff.SynchronizeDaily = IIf(dr.Item("ADSynchronizeDaily") Is DBNull.Value, False, dr.Item("ADSynchronizeDaily"))
                        buff.SynchronizeAt = IIf(dr.Item("ADSynchronizeTime") Is DBNull.Value, Now, dr.Item("ADSynchronizeTime"))
                        buff.SizeLimit = IIf(dr.Item("ADSizeLimit") Is DBNull.Value, 0, dr.Item("ADSizeLimit"))

                        buff.Installation = IIf(dr.Item("MAGInstallationNo") Is DBNull.Value, "", dr.Item("MAGInstallationNo"))
                        buff.Card = IIf(dr.Item("MAGCardNo") Is DBNull.Value, "", dr.Item("MAGCardNo"))
                        buff.Version = IIf(dr.Item("MAGVersionNo") Is DBNull.Value, "", dr.Item("MAGVersionNo"))
                        buff.Separator = IIf(dr.Item("MAGSeparator") Is DBNull.Value, "", dr.Item("MAGSeparator"))

                        Companies.Add(buff)
                    End While
                Else

                End If
                dr.Close()
                Return Companies

                '****************************************************************
                ' Display any connection errors. (No need to separately
                ' display errors related to opening the Reader.
                '****************************************************************
            Catch OsEx As SqlException
                ' Both overloads log under the same method name, so log entries do not show which
                ' overload failed.
                HandleError(OsEx.Message, OsEx.ErrorCode, "CompanyDAC.GetCompanies()", 1, False)
                MsgBox(OsEx.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "CompanyDAC.GetCompanies()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try

        End Function
#End Region

#End Region

    End Class
#End Region

End Namespace
