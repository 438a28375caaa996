' Stands in for one client connection to SQL Server: the login, the current database (USE,
' ChangeDatabase), transactions, SQL batches and RPCs (sp_executesql and the login and user
' procedures the program calls), each statement run on the database's SQLite file.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(iNumber As Integer, sMessage As String)
        MyBase.New(sMessage)
        Number = iNumber
    End Sub
End Class

Public Class Session
    Private sUser As String
    Private bSysAdmin As Boolean
    Private sLoginDb As String = "master"
    Private sDb As String
    Private oDb As SqliteConnection
    Private oTran As SqliteConnection
    Private lTranId As Long
    ''' <summary>The message of the last error sent, for --create.</summary>
    Public LastError As String

    ''' <summary>A session already signed in, for running a script with --create.</summary>
    Public Sub New(sAdmin As String, sDatabase As String)
        sUser = sAdmin : bSysAdmin = True : sLoginDb = sDatabase
        UseDb(sDatabase, Nothing)
    End Sub

    Public Sub New()
    End Sub

#Region "Connection"
    Public Sub Run(oClient As TcpClient)
        Try
            Using oClient
                Dim pk As New TdsPackets(oClient.GetStream())
                Do
                    Dim bType, bStatus As Byte
                    Dim data As Byte() = pk.Read(bType, bStatus)
                    If data Is Nothing Then Exit Do
                    ' Reset-connection flag: a pooled connection is used again.
                    If (bStatus And &H18) <> 0 Then ResetConnection((bStatus And &H10) = 0)
                    Dim w As New TdsWriter
                    Dim r As New TdsReader(data)
                    Select Case bType
                        Case PRELOGIN : AnswerPreLogin(w)
                        Case LOGIN7
                            If Not SignIn(r, w) Then pk.Write(REPLY, w.Buf.ToArray()) : Exit Do
                        Case SQLBATCH
                            r.SkipHeaders()
                            RunBatch(Encoding.Unicode.GetString(data, r.Pos, data.Length - r.Pos), New Dictionary(Of String, Object), w, False)
                        Case RPC : RunRpc(r, w)
                        Case TRANSMGR : TransactionRequest(r, w)
                        Case ATTENTION : w.Done(DONE, DONE_ATTN, 0, 0)
                        Case Else : Exit Do
                    End Select
                    pk.Write(REPLY, w.Buf.ToArray())
                Loop
            End Using
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            ResetConnection(True)
            If oDb IsNot Nothing Then oDb.Dispose()
        End Try
    End Sub

    Private Sub AnswerPreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS; data starts after 5 * 5 + 1 bytes.
        Dim opts = {(0, 6), (1, 1), (2, 1), (3, 0), (4, 1)}
        Dim iOff As Integer = 26
        For Each o In opts
            w.U8(o.Item1) : w.U8(iOff >> 8) : w.U8(iOff) : w.U8(0) : w.U8(o.Item2)
            iOff += o.Item2
        Next
        w.U8(&HFF)
        w.Bytes({12, 0, 7, &HD0, 0, 0}) : w.U8(2) : w.U8(0) : w.U8(0)
    End Sub

    Private Function SignIn(r As TdsReader, w As TdsWriter) As Boolean
        Dim d As Byte() = r.Data
        Dim sName As String = Field(d, 40)
        Dim sDatabase As String = Field(d, 68)
        If sDatabase = "" Then sDatabase = "master"
        Dim pw As Byte() = New Byte(d(46) * 2 + d(47) * 512 - 1) {}
        Buffer.BlockCopy(d, BitConverter.ToUInt16(d, 44), pw, 0, pw.Length)
        For i As Integer = 0 To pw.Length - 1
            Dim b As Integer = pw(i) Xor &HA5
            pw(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim sPwd As String = Encoding.Unicode.GetString(pw)
        Try
            ' A login asking for Windows (integrated) authentication is always refused with 18452
            ' here, whereas SQL Server accepts such logins when Windows authentication is allowed.
            If (d(25) And &H80) <> 0 Then Throw New SqlError(18452, "Login failed. The login is from an untrusted domain and cannot be used with Windows authentication.")
            Using m As SqliteConnection = OpenDb("master")
                Using cmd As SqliteCommand = m.CreateCommand()
                    cmd.CommandText = "select ifnull(password, ''), sysadmin from syslogins where loginname = @n and isntname = 0"
                    cmd.Parameters.AddWithValue("@n", sName)
                    Using rd = cmd.ExecuteReader()
                        If Not rd.Read() OrElse rd.GetString(0) <> sPwd Then Throw New SqlError(18456, "Login failed for user '" & sName & "'.")
                        bSysAdmin = rd.GetInt64(1) <> 0
                    End Using
                End Using
            End Using
            sUser = sName
            Try
                UseDb(sDatabase, Nothing)
            Catch ex As SqlError
                Throw New SqlError(4060, "Cannot open database """ & sDatabase & """ requested by the login. The login failed.")
            End Try
            sLoginDb = sDb
        Catch ex As SqlError
            w.Message(ERRORTOKEN, ex.Number, 14, ex.Message)
            w.Done(DONE, DONE_ERROR, 0, 0)
            Return False
        End Try
        w.EnvChange(1, sDb, "master")
        w.EnvChangeBytes(7, Collation, {})
        w.Token(&HAD, Sub(t)
                          t.U8(1) : t.Bytes({&H74, 0, 0, 4}) : t.BVarChar("Microsoft SQL Server") : t.Bytes({12, 0, 7, &HD0})
                      End Sub)
        ' The packet size is always reported as 4096, whatever the client asked for in LOGIN7,
        ' while SQL Server normally confirms the size the client requested.
        w.EnvChange(4, "4096", "4096")
        w.Done(DONE, 0, 0, 0)
        Return True
    End Function

    ''' <summary>A LOGIN7 text field given by its offset and length at position i.</summary>
    Private Shared Function Field(d As Byte(), i As Integer) As String
        Return Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, i), BitConverter.ToUInt16(d, i + 2) * 2)
    End Function

    Private Sub ResetConnection(bRollback As Boolean)
        Try
            If bRollback AndAlso oTran IsNot Nothing Then Exec(oTran, "ROLLBACK") : oTran = Nothing
            If sDb IsNot Nothing AndAlso sDb <> sLoginDb Then UseDb(sLoginDb, Nothing)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Databases and transactions"
    ''' <summary>Opens a database's SQLite file with the functions T-SQL has and SQLite lacks, and
    ''' master attached for syslogins.</summary>
    Public Shared Function OpenDb(sName As String) As SqliteConnection
        Dim sFile As String = Program.DbFile(sName)
        If sFile Is Nothing Then Throw New SqlError(911, "Database '" & sName & "' does not exist. Make sure that the name is entered correctly.")
        Dim c As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = sFile, .Pooling = False, .DefaultTimeout = 30}.ToString())
        c.Open()
        SqlFunctions.Register(c)
        Exec(c, "PRAGMA journal_mode=WAL")
        If Not sName.Equals("master", StringComparison.OrdinalIgnoreCase) Then Exec(c, "ATTACH DATABASE '" & Program.DbFile("master").Replace("'", "''") & "' AS master")
        Exec(c, "CREATE TABLE IF NOT EXISTS sysusers (uid INTEGER PRIMARY KEY AUTOINCREMENT, name varchar(128) COLLATE NOCASE NOT NULL, isntname int)")
        Exec(c, "CREATE TABLE IF NOT EXISTS sysmembers (rolename varchar(128) COLLATE NOCASE, membername varchar(128) COLLATE NOCASE)")
        Return c
    End Function

    Public Shared Function Exec(c As SqliteConnection, sSql As String, ParamArray oArgs() As Object) As Object
        Using cmd As SqliteCommand = c.CreateCommand()
            cmd.CommandText = sSql
            For i As Integer = 0 To oArgs.Length - 1
                cmd.Parameters.AddWithValue("@" & i, If(oArgs(i), DBNull.Value))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>USE / ChangeDatabase. A login that is not sysadmin needs a user in the database.</summary>
    Private Sub UseDb(sName As String, w As TdsWriter)
        Dim c As SqliteConnection = OpenDb(sName)
        If Not bSysAdmin AndAlso CLng(Exec(c, "select count(*) from sysusers where name = @0", sUser)) = 0 Then
            c.Dispose()
            Throw New SqlError(916, "The server principal """ & sUser & """ is not able to access the database """ & sName & """ under the current security context.")
        End If
        Dim sOld As String = sDb
        If oDb IsNot Nothing AndAlso oDb IsNot oTran Then oDb.Dispose()
        oDb = c
        sDb = Path.GetFileNameWithoutExtension(Program.DbFile(sName))
        If w IsNot Nothing Then
            w.EnvChange(1, sDb, sOld)
            w.Message(INFO, 5701, 0, "Changed database context to '" & sDb & "'.")
        End If
    End Sub

    Private Sub BeginTran(w As TdsWriter)
        ' SQLite cannot nest transactions, so a second BEGIN TRANSACTION fails here instead of
        ' raising the transaction count as SQL Server does.
        Exec(oDb, "BEGIN IMMEDIATE")
        oTran = oDb
        lTranId += 1
        w.EnvChangeBytes(8, BitConverter.GetBytes(lTranId), {})
    End Sub

    Private Sub EndTran(bCommit As Boolean, w As TdsWriter)
        If oTran Is Nothing Then Throw New SqlError(If(bCommit, 3902, 3903), "The " & If(bCommit, "COMMIT", "ROLLBACK") & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec(oTran, If(bCommit, "COMMIT", "ROLLBACK"))
        If oTran IsNot oDb Then oTran.Dispose()
        oTran = Nothing
        w.EnvChangeBytes(If(bCommit, 9, 10), {}, BitConverter.GetBytes(lTranId))
    End Sub

    ''' <summary>Transaction manager request: SqlConnection.BeginTransaction, Commit, Rollback.</summary>
    Private Sub TransactionRequest(r As TdsReader, w As TdsWriter)
        r.SkipHeaders()
        Try
            Select Case r.U16()
                ' Only begin, commit and rollback do anything. Any other request, such as a save
                ' point, gets a plain DONE and has no effect, and a begin request's isolation
                ' level is ignored.
                Case 5 : BeginTran(w)
                Case 7 : EndTran(True, w)
                Case 8 : EndTran(False, w)
            End Select
            w.Done(DONE, 0, 0, 0)
        Catch ex As Exception
            SendError(ex, w, DONE)
        End Try
    End Sub
#End Region

#Region "Batches and procedures"
    ''' <summary>Runs a T-SQL batch; the reply ends with DONE, or RETURNSTATUS and DONEPROC when the
    ''' batch is the statement of sp_executesql. False after an error.</summary>
    Public Function RunBatch(sBatch As String, oParams As Dictionary(Of String, Object), w As TdsWriter, bInProc As Boolean) As Boolean
        Dim bDone As Byte = If(bInProc, DONEINPROC, DONE)
        Dim bFirst As Boolean = True
        Dim sStatement As String = sBatch
        Try
            For Each st In SqlRewriter.SplitStatements(sBatch)
                sStatement = String.Concat(st.Select(Function(x) x.Text))
                RunStatement(st, oParams, w, bDone, bFirst)
                bFirst = False
            Next
        Catch ex As Exception
            Console.Error.WriteLine("error: " & ex.Message & " in: " & sStatement)
            SendError(ex, w, If(bInProc, DONEPROC, DONE))
            Return False
        End Try
        If bInProc Then w.U8(&H79) : w.I32(0)
        w.Done(If(bInProc, DONEPROC, DONE), 0, 0, 0)
        Return True
    End Function

    Private Sub SendError(ex As Exception, w As TdsWriter, bDone As Byte)
        Dim e As SqlError = TryCast(ex, SqlError)
        Dim m = RegularExpressions.Regex.Match(ex.Message, "no such (table|column): (\S+)'")
        If e Is Nothing AndAlso m.Success Then
            e = If(m.Groups(1).Value = "table", New SqlError(208, "Invalid object name '" & m.Groups(2).Value & "'."), New SqlError(207, "Invalid column name '" & m.Groups(2).Value & "'."))
        End If
        LastError = If(e, ex).Message
        ' An error that is neither a SqlError nor a missing table or column goes out as number
        ' 50000 with the SQLite message, not with the number and text SQL Server would give.
        w.Message(ERRORTOKEN, If(e Is Nothing, 50000, e.Number), 16, LastError)
        w.Done(bDone, DONE_ERROR, 0, 0)
    End Sub

    Private Sub RunStatement(st As List(Of Tok), oParams As Dictionary(Of String, Object), w As TdsWriter, bDone As Byte, bFirst As Boolean)
        Dim n As Integer = SqlRewriter.NextIdx(st, 0)
        Dim sFirst As String = st(0).Up
        Dim sNext As String = If(n > 0, st(n).Up, "")
        If sFirst = "USE" Then
            UseDb(sNext, w)
        ElseIf sFirst = "BEGIN" AndAlso sNext.StartsWith("TRAN") Then
            BeginTran(w)
        ElseIf sFirst = "COMMIT" OrElse sFirst = "ROLLBACK" Then
            EndTran(sFirst = "COMMIT", w)
        ElseIf {"SET", "PRINT", "GRANT", "DENY", "REVOKE"}.Contains(sFirst) OrElse (sFirst = "CREATE" AndAlso sNext = "ROLE") Then
            ' Session options, messages and permissions have no part here.
        ElseIf sFirst = "EXEC" OrElse sFirst = "EXECUTE" OrElse (bFirst AndAlso sFirst.StartsWith("SP_")) Then
            ' Without EXEC, only names beginning with sp_ are run as procedures when first in the
            ' batch, whereas SQL Server runs any procedure named first in a batch that way.
            RunProc(st, If(sFirst.StartsWith("SP_"), 0, n), oParams, w)
        Else
            RunSql(SqlRewriter.ToSqlite(st), sFirst, oParams, w, bDone)
            Return
        End If
        w.Done(bDone, DONE_MORE, 0, 0)
    End Sub

    Private Sub RunSql(sSql As String, sFirst As String, oParams As Dictionary(Of String, Object), w As TdsWriter, bDone As Byte)
        Using cmd As SqliteCommand = oDb.CreateCommand()
            cmd.CommandText = sSql
            For Each p In oParams
                If sSql.Contains(p.Key) Then cmd.Parameters.AddWithValue(p.Key, ToSqlite(p.Value))
            Next
            Dim sDecl As String() = DeclaredTypes(sSql)
            Using r As SqliteDataReader = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    Dim oRows As New List(Of Object())
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        r.GetValues(row)
                        oRows.Add(row)
                    End While
                    Dim oCols As New List(Of Column)
                    For i As Integer = 0 To r.FieldCount - 1
                        oCols.Add(ColumnFor(r.GetName(i), If(i < sDecl.Length, sDecl(i), ""), oRows, i))
                    Next
                    w.ResultSet(oCols, oRows)
                    w.Done(bDone, DONE_MORE Or DONE_COUNT, &HC1, oRows.Count)
                Else
                    Dim iCmd As Integer = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, sFirst)
                    If iCmd < 0 Then
                        w.Done(bDone, DONE_MORE, 0, 0)
                    Else
                        w.Done(bDone, DONE_MORE Or DONE_COUNT, &HC3 + iCmd, r.RecordsAffected)
                    End If
                End If
            End Using
        End Using
    End Sub

    ''' <summary>The declared types of a query's columns (empty for expressions), as SQLite keeps them
    ''' from CREATE TABLE.</summary>
    Private Function DeclaredTypes(sSql As String) As String()
        Dim stmt As SQLitePCL.sqlite3_stmt = Nothing
        Try
            If SQLitePCL.raw.sqlite3_prepare_v2(oDb.Handle, sSql, stmt) <> 0 Then Return {}
            Return Enumerable.Range(0, SQLitePCL.raw.sqlite3_column_count(stmt)).Select(
                Function(i) If(SQLitePCL.raw.sqlite3_column_decltype(stmt, i).utf8_to_string(), "")).ToArray()
        Finally
            If stmt IsNot Nothing Then stmt.Dispose()
        End Try
    End Function

    ''' <summary>The TDS type SQL Server would send: from the declared type, else from the values.</summary>
    Private Shared Function ColumnFor(sName As String, sDecl As String, oRows As List(Of Object()), i As Integer) As Column
        Dim c As New Column With {.Name = sName, .Size = 8000}
        Dim sBase As String = sDecl.Split("("c)(0).Trim().ToLowerInvariant()
        Dim oVals = oRows.Select(Function(r) r(i)).Where(Function(v) Not TypeOf v Is DBNull).ToList()
        Select Case sBase
            Case "int", "integer" : c.Kind = ColKind.Int4
            Case "smallint" : c.Kind = ColKind.Int2
            Case "tinyint" : c.Kind = ColKind.Int1
            Case "bigint" : c.Kind = ColKind.Int8
            Case "bit" : c.Kind = ColKind.Bit
            Case "float" : c.Kind = ColKind.Float
            Case "real" : c.Kind = ColKind.Real
            ' Date columns go out as datetime here, where SQL Server sends its own date type.
            Case "datetime", "smalldatetime", "date" : c.Kind = ColKind.DateTime
            Case "image", "varbinary", "binary" : c.Kind = ColKind.Image
            Case "uniqueidentifier" : c.Kind = ColKind.Guid
            Case "text", "ntext" : c.Kind = ColKind.NText
            ' Char and varchar columns are sent as nvarchar, where SQL Server sends them as
            ' non-Unicode types.
            Case "char", "varchar", "nchar", "nvarchar", "sysname" : c.Kind = ColKind.NVarChar
            ' Without a declared type, the kind is guessed from the returned values, so a column
            ' of only NULLs comes back as int, unlike SQL Server, which types the expression
            ' itself.
            Case Else
                Dim v As Object = oVals.FirstOrDefault()
                If TypeOf v Is Long Then
                    c.Kind = If(oVals.All(Function(x) TypeOf x Is Long AndAlso CLng(x) >= Integer.MinValue AndAlso CLng(x) <= Integer.MaxValue), ColKind.Int4, ColKind.Int8)
                ElseIf TypeOf v Is Double Then
                    c.Kind = ColKind.Float
                ElseIf TypeOf v Is Byte() Then
                    c.Kind = ColKind.Image
                ElseIf v Is Nothing Then
                    c.Kind = ColKind.Int4
                Else
                    c.Kind = ColKind.NVarChar
                End If
        End Select
        If c.Kind = ColKind.NVarChar AndAlso oVals.Any(Function(v) Convert.ToString(v).Length > 4000) Then c.Kind = ColKind.NText
        Return c
    End Function

    ''' <summary>A parameter value as stored in SQLite: dates as ISO text, bits as 0/1.</summary>
    Private Shared Function ToSqlite(v As Object) As Object
        If TypeOf v Is DateTime Then Return SqlFunctions.DateText(v)
        If TypeOf v Is Boolean Then Return If(v, 1, 0)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v)
        If TypeOf v Is Guid Then Return v.ToString().ToUpperInvariant()
        Return If(v, DBNull.Value)
    End Function

    Private Sub RunRpc(r As TdsReader, w As TdsWriter)
        r.SkipHeaders()
        Dim iLen As Integer = r.U16()
        ' Of the procedures called by number, only number 10 is known. Any other, such as
        ' sp_prepare or sp_execute, becomes the name "?" and fails as an unknown procedure.
        Dim sProc As String = If(iLen = &HFFFF, If(r.U16() = 10, "sp_executesql", "?"), r.UCS2(iLen))
        r.U16()
        Dim oArgs As New List(Of KeyValuePair(Of String, Object))
        While Not r.AtEnd AndAlso r.Data(r.Pos) < &H80
            Dim sName As String = r.BVarChar().ToLowerInvariant()
            r.U8()
            oArgs.Add(New KeyValuePair(Of String, Object)(sName, r.TypedValue()))
        End While
        If sProc.ToLowerInvariant() = "sp_executesql" Then
            Dim oParams As New Dictionary(Of String, Object)
            For Each a In oArgs.Skip(2)
                oParams(a.Key) = a.Value
            Next
            RunBatch(CStr(oArgs(0).Value), oParams, w, True)
        Else
            Try
                Procedure(sProc, oArgs, w)
                w.U8(&H79) : w.I32(0)
                w.Done(DONEPROC, 0, 0, 0)
            Catch ex As Exception
                Console.Error.WriteLine("error: " & ex.Message & " in: " & sProc)
                SendError(ex, w, DONEPROC)
            End Try
        End If
    End Sub

    ''' <summary>EXEC name arg, ... or EXEC name @p = arg, ... inside a batch.</summary>
    Private Sub RunProc(st As List(Of Tok), iName As Integer, oParams As Dictionary(Of String, Object), w As TdsWriter)
        Dim oArgs As New List(Of KeyValuePair(Of String, Object))
        Dim sKey As String = ""
        For Each t In st.Skip(iName + 1).Where(Function(x) x.Kind <> " "c)
            If t.Text = "," OrElse t.Text = "=" Then Continue For
            Dim bNamed As Boolean = t.Kind = "p"c AndAlso st.SkipWhile(Function(x) x IsNot t).Skip(1).FirstOrDefault(Function(x) x.Kind <> " "c)?.Text = "="
            If bNamed Then sKey = t.Text.ToLowerInvariant() : Continue For
            Dim v As Object = If(t.Kind = "s"c, t.Text.Substring(1, t.Text.Length - 2).Replace("''", "'"),
                If(t.Kind = "n"c, CObj(Double.Parse(t.Text, Globalization.CultureInfo.InvariantCulture)),
                If(t.Kind = "p"c AndAlso oParams.ContainsKey(t.Text.ToLowerInvariant()), oParams(t.Text.ToLowerInvariant()), DBNull.Value)))
            oArgs.Add(New KeyValuePair(Of String, Object)(sKey, v))
            sKey = ""
        Next
        Procedure(st(iName).Up, oArgs, w)
    End Sub

    ''' <summary>The server's stored procedures the program calls, on syslogins (master) and
    ''' sysusers / sysmembers (current database).</summary>
    Private Sub Procedure(sProc As String, oArgs As List(Of KeyValuePair(Of String, Object)), w As TdsWriter)
        Dim A = Function(sName As String, iPos As Integer) As String
                    Dim i As Integer = oArgs.FindIndex(Function(x) x.Key = sName)
                    If i < 0 AndAlso iPos < oArgs.Count AndAlso oArgs(iPos).Key = "" Then i = iPos
                    Return If(i < 0 OrElse TypeOf oArgs(i).Value Is DBNull, Nothing, CStr(oArgs(i).Value))
                End Function
        Dim M As String = If(sDb.Equals("master", StringComparison.OrdinalIgnoreCase), "main", "master")
        Dim LoginExists = Function(s As String) CLng(Exec(oDb, "select count(*) from " & M & ".syslogins where loginname = @0", s)) > 0
        Dim sLogin As String = A("@loginame", 0)
        Select Case sProc.ToLowerInvariant().Replace("dbo.", "")
            Case "sp_addlogin", "sp_grantlogin"
                If Not bSysAdmin Then Throw New SqlError(15247, "User does not have permission to perform this action.")
                If LoginExists(sLogin) Then Throw New SqlError(15025, "The server principal '" & sLogin & "' already exists.")
                Exec(oDb, "insert into " & M & ".syslogins (name, loginname, password, dbname, isntname, sysadmin) values (@0, @0, @1, @2, @3, 0)",
                     sLogin, If(sProc.ToLowerInvariant() = "sp_addlogin", A("@passwd", 1), Nothing), If(A("@defdb", 2), "master"), If(sProc.ToLowerInvariant() = "sp_addlogin", 0, 1))
            ' Unlike sp_addlogin, this procedure and the two below make no permission check, where
            ' SQL Server requires database or server rights for each.
            Case "sp_grantdbaccess"
                Dim sUserName As String = If(A("@name_in_db", 1), sLogin)
                If Not LoginExists(sLogin) AndAlso Not sLogin.Contains("\") Then Throw New SqlError(15007, "'" & sLogin & "' is not a valid login or you do not have permission.")
                If CLng(Exec(oDb, "select count(*) from main.sysusers where name = @0", sUserName)) > 0 Then Throw New SqlError(15023, "User, group, or role '" & sUserName & "' already exists in the current database.")
                Exec(oDb, "insert into main.sysusers (name, isntname) values (@0, @1)", sUserName, If(sLogin.Contains("\"), 1, 0))
            Case "sp_addrolemember"
                Dim sMember As String = A("@membername", 1)
                If CLng(Exec(oDb, "select count(*) from main.sysusers where name = @0", sMember)) = 0 Then Throw New SqlError(15410, "User or role '" & sMember & "' does not exist in this database.")
                ' Roles are not stored, since CREATE ROLE is ignored, so any role name is accepted
                ' here, where SQL Server fails for a role that does not exist.
                Exec(oDb, "insert into main.sysmembers (rolename, membername) select @0, @1 where not exists (select 1 from main.sysmembers where rolename = @0 and membername = @1)", A("@rolename", 0), sMember)
            Case "sp_addsrvrolemember"
                If Not LoginExists(sLogin) Then Throw New SqlError(15007, "'" & sLogin & "' is not a valid login or you do not have permission.")
                ' Only the sysadmin role changes anything; adding a login to any other server role
                ' succeeds silently here.
                If String.Equals(A("@rolename", 1), "sysadmin", StringComparison.OrdinalIgnoreCase) Then Exec(oDb, "update " & M & ".syslogins set sysadmin = 1 where loginname = @0", sLogin)
            Case Else
                Throw New SqlError(2812, "Could not find stored procedure '" & sProc & "'.")
        End Select
    End Sub
#End Region
End Class
